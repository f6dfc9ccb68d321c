Imports System.Reflection

''' <summary>
''' UI-level tests of the report manager: each test writes rows straight into the database with Sql,
''' then drives the main menu, the report manager and any dialogs a report opens through the
''' Harness. Report installs a Harness.OnDialog handler that captures the first report viewer's
''' header and first-page grid as "|"-joined strings and hands every other form to a per-test
''' callback, clearing the handler afterwards. NewCustomer and NewCopy key their rows by surname and
''' item tag, which the assertions later search for. The xUnit collection keeps these tests from
''' running in parallel with others sharing the program's state, and each test logs in first. Tests
''' that change culture or permissions put them back in Finally blocks.
''' </summary>
<Collection("Program")>
Public Class ReportsTests

    ''' <summary>An active customer with a unique surname; returns its CUST_REF.</summary>
    Private Shared Function NewCustomer(ByVal surname As String) As Integer
        ' The surname goes into both CUST_SURNAME and CUST_ID_NO, with status 1 and a zero
        ' balance, so the customer is the plain active kind that the reports list.
        Sql("INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME, CUST_ID_NO, ACC_BAL, ACC_STATUS, CUST_TYPE) VALUES ('Test', ?, ?, 0, 1, 'Standard')", surname, surname)
        ' The row is found again by surname, so callers pass a surname no other test uses.
        Return CInt(Sql("SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname))
    End Function

    ''' <summary>A copy tagged tag of the title (made if new) in category 1; returns its ITEM_ID.</summary>
    Private Shared Function NewCopy(ByVal title As String, ByVal tag As String, Optional ByVal cost As Double = 0) As Integer
        ' A header row is added only when the title has none, so two copies of one title share a
        ' RENTL_ID; the profit test relies on this to sum 30 and 12.5 under one title.
        If Sql("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", title) Is Nothing Then Sql("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID) VALUES (?, 1)", title)
        ' The copy is tied to its header through the subselect on TITLE and is written as rented
        ' out ('OUT').
        Sql("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID, TITLE, ITEM_REF, ITEM_TYPE, ITEM_COST, ITEM_STATUS, ITEM_RENTL_STATUS) VALUES ((SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?), ?, ?, 'DVD', ?, 1, 'OUT')", title, title, tag, cost)
        ' The tag is the copy's lookup key, so each call needs a tag no other test uses.
        Return CInt(Sql("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?", tag))
    End Function

    ''' <summary>A cash rental of the copy, still out, with its dates as the rental form writes them.</summary>
    Private Shared Sub NewRental(ByVal cust As Integer, ByVal item As Integer, ByVal rented As Date, ByVal due As Date, Optional ByVal price As Double = 10)
        ' Dates are stored as "dd MMMM yyyy" text, so 15 May 2003 becomes "15 May 2003"; the month
        ' name follows the current culture when this runs.
        Sql("INSERT INTO VJ_RENTAL_TRANS_HEADER (CUST_REF, PAYMENT_TYPE, TOTAL_AMOUNT, RENTED_DTE, LAST_UPD_PSN) VALUES (?, 'Cash', ?, ?, 'VJ User')", cust, price, Format(rented, "dd MMMM yyyy"))
        ' last_insert_rowid() is SQLite's id of the header row just inserted, so this insert must
        ' follow the header insert directly on the same connection.
        Sql("INSERT INTO VJ_RENTAL_TRANS_ITEMS (RENTAL_TRANS_ID, ITEM_ID, RENTL_DUE_DTE, RENTL_PRICE, RENTL_STATUS) VALUES (last_insert_rowid(), ?, ?, ?, 'OUT')", item, Format(due, "dd MMMM yyyy"), price)
    End Sub

    ''' <summary>The store's details, which the report manager asks for before any report.</summary>
    Private Shared Sub StoreInfo()
        ' Inserts a store only when none exists, so calling it from several tests leaves one store
        ' row.
        If CInt(Sql("SELECT COUNT(STORE_NAME) FROM VJ_STORE_INFO")) = 0 Then Sql("INSERT INTO VJ_STORE_INFO (STORE_NAME) VALUES ('Test Store')")
    End Sub

    ''' <summary>
    ''' Tools > Report Manager, the group's button, the report, Load Report; then steps act on the forms
    ''' the report opens and other on its other dialogs. Returns the viewer's header and the rows of its
    ''' first page (cells joined by "|"), or Nothing when no viewer opened; inViewer runs in the viewer.
    ''' </summary>
    Private Shared Function Report(ByVal group As String, ByVal name As String, Optional ByVal steps As Action = Nothing, Optional ByVal inViewer As Action(Of frmReportViewer) = Nothing, Optional ByVal other As Func(Of Form, Boolean) = Nothing) As List(Of String)
        ' Stays Nothing unless a viewer opens, which is how a caller tells that the report was
        ' refused.
        Dim lines As List(Of String) = Nothing
        Harness.OnDialog =
            Function(f)
                Dim viewer As frmReportViewer = TryCast(f, frmReportViewer)
                ' Non-viewer forms go to the caller's handler, and False is returned when there is
                ' none.
                If viewer Is Nothing Then Return other IsNot Nothing AndAlso other(f)
                ' Only the first viewer is read; any later one is claimed without being captured.
                If lines IsNot Nothing Then Return True
                ' The first captured line is the viewer's header label, found inside crvDisplay by
                ' Harness.Part.
                lines = New List(Of String) From {CType(Harness.Part(viewer.crvDisplay, "lblHeader"), Label).Text}
                For Each row As DataGridViewRow In CType(Harness.Part(viewer.crvDisplay, "grdPage"), DataGridView).Rows
                    ' Null cells become empty strings, so a row with cells A, B and C becomes
                    ' "A|B|C"; the tests match "|value|" to hit a whole inner cell.
                    lines.Add(String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
                Next
                ' The close is posted with BeginInvoke so the handler returns first; inViewer runs
                ' before the viewer closes.
                viewer.BeginInvoke(New MethodInvoker(Sub()
                                                         If inViewer IsNot Nothing Then inViewer(viewer)
                                                         viewer.Close()
                                                     End Sub))
                Return True
            End Function
        Try
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "mnuReportManager")
                            Dim manager As frmReportManager = Harness.OpenForm(Of frmReportManager)()
                            Harness.Click(manager, group)
                            ' Searches the top-level nodes and their direct children for an exact
                            ' text match; First throws if the report name is absent.
                            manager.trvReportList.SelectedNode = manager.trvReportList.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode).Concat({n})).First(Function(n) n.Text = name)
                            Harness.Click(manager, "cmdLoadReport")
                            If steps IsNot Nothing Then steps()
                            manager.Dispose()
                        End Sub)
        Finally
            ' Cleared in Finally so that a failed run cannot leave this handler to catch a later
            ' test's dialogs.
            Harness.OnDialog = Nothing
        End Try
        Return lines
    End Function

    ''' <summary>Picks the customer in the Find Customer window the report opens and runs the report for all dates or a period.</summary>
    Private Shared Sub ForCustomer(ByVal surname As String, ByVal fromDate As Date?, Optional ByVal toDate As Date? = Nothing)
        Dim find As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
        find.tbxSearchValue.Text = surname
        Harness.Click(find, "cmdSearch")
        ' Takes the first search result, so the surname must identify the customer.
        find.lstviewCustomers.Items(0).Selected = True
        Harness.Click(find, "cmdOK")
        Dim options As frmReportManager_CustParameters = Harness.OpenForm(Of frmReportManager_CustParameters)()
        ' Both radio buttons are set explicitly, so the choice does not depend on the form's
        ' default.
        options.rdoLoadAll.Checked = Not fromDate.HasValue
        options.rdoSpecPeriod.Checked = fromDate.HasValue
        If fromDate.HasValue Then options.dtpFromDate.Value = fromDate.Value
        ' Without a toDate the picker keeps whatever end date the form sets.
        If toDate.HasValue Then options.dtpToDate.Value = toDate.Value
        Harness.Click(options, "cmdRunReport")
    End Sub

    <Fact>
    Public Sub CustomerListAsksForTheStoreFirstThenShowsANewCustomer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' With no store row the report should refuse to run and show the missing-store message.
        Sql("DELETE FROM VJ_STORE_INFO")
        NewCustomer("Listed1")
        ' The dialog log is cleared so the assertions below see only this test's messages.
        Harness.Dialogs.Clear()
        Dim enterStore As Func(Of Form, Boolean) =
            Function(f)
                ' Only the store-details form is handled; returning False passes every other form
                ' back.
                If Not TypeOf f Is frmOptions_StoreInfo Then Return False
                CType(f, frmOptions_StoreInfo).tbxName.Text = "Corner Videos"
                Harness.Click(f, "cmdSave")
                f.Close()
                Return True
            End Function
        Dim shown As List(Of String) = Report("cmdCusReports", "All Customers", other:=enterStore)
        ' The first run is refused, so no viewer opens and Report returns Nothing.
        Assert.Null(shown)
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("You cannot view this report because your store's information is missing."))
        ' The second run finds the store saved by enterStore and opens the viewer.
        shown = Report("cmdCusReports", "All Customers")
        Assert.Contains("Corner Videos", shown(0))
        Assert.Contains(shown, Function(row) row.Contains("|Listed1|"))
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
    End Sub

    <Fact>
    Public Sub OverdueAndDueTodayListsSeparateTheOutCopies()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Late1")
        ' Due yesterday, so this copy must appear as overdue only.
        NewRental(cust, NewCopy("Report Overdue", "RPO1"), Today.AddDays(-3), Today.AddDays(-1))
        ' Due today, so this copy belongs to the due-today list and not the overdue one.
        NewRental(cust, NewCopy("Report Due", "RPD1"), Today.AddDays(-2), Today)
        Dim overdue As List(Of String) = Report("cmdRentals", "Overdue Rentals")
        Dim dueToday As List(Of String) = Report("cmdRentals", "Rentals Due Today")
        Assert.Contains(overdue, Function(row) row.Contains("|RPO1|"))
        Assert.DoesNotContain(overdue, Function(row) row.Contains("|RPD1|"))
        Assert.Contains(dueToday, Function(row) row.Contains("|RPD1|"))
        Assert.DoesNotContain(dueToday, Function(row) row.Contains("|RPO1|"))
    End Sub

    <Fact>
    Public Sub TodaysOpenReservationsListTheReservationMadeToday()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Reserver1")
        ' The reservation is dated today in the same text format the rentals use.
        Sql("INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, RESERVE_STATUS) VALUES (?, ?, ?, 'RESERVED')", NewCopy("Report Reserved", "RPR1"), cust, Format(Today, "dd MMMM yyyy"))
        Assert.Contains(Report("cmdReservations", "Todays Open Reservations"), Function(row) row.Contains("|Reserver1|"))
    End Sub

    <Fact>
    Public Sub TodaysTransactionsShowAndExportTodaysRentalOnly()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Renter5")
        NewRental(cust, NewCopy("Report Today", "RPT1"), Today, Today.AddDays(1))
        NewRental(cust, NewCopy("Report Yesterday", "RPY1"), Today.AddDays(-1), Today.AddDays(1))
        ' A fixed temp file name; it is deleted first so the read below sees only this export.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "vj-todays-transactions.csv")
        IO.File.Delete(file)
        Dim saveAs As Func(Of Form, Boolean) =
            Function(f)
                ' Mono's save dialog: type the file name, press Save.
                Dim owner As Object = f.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
                ' Mono dialog forms with an owner are claimed; only the first form owned by a
                ' SaveFileDialog is filled in, and the Tag marks it as done.
                If Not TypeOf owner Is SaveFileDialog OrElse f.Tag IsNot Nothing Then Return owner IsNot Nothing
                f.Tag = True
                ' The path is typed into the dialog's private file-name box, read by reflection.
                CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox).Text = file
                Dim save As Button = GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
                ' The Save click is posted so it runs after this handler has returned.
                f.BeginInvoke(New MethodInvoker(AddressOf save.PerformClick))
                Return True
            End Function
        ' Export is pressed from inside the viewer, which opens the save dialog that saveAs
        ' handles.
        Dim shown As List(Of String) = Report("cmdTransactions", "Today's Rental Tranactions", inViewer:=Sub(v) Harness.Click(v, "cmdExportReport"), other:=saveAs)
        Assert.Contains(shown, Function(row) row.Contains("|RPT1|"))
        Assert.DoesNotContain(shown, Function(row) row.Contains("|RPY1|"))
        ' The CSV is expected to hold the tag in quotes.
        Assert.Contains("""RPT1""", IO.File.ReadAllText(file))
        ' Yesterday's rental, left out above, must show in yesterday's report.
        Assert.Contains(Report("cmdTransactions", "Yesterday's Rental Tranactions"), Function(row) row.Contains("|RPY1|"))
    End Sub

    <Fact>
    Public Sub ProfitByTitleAddsUpTheCopiesCosts()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        NewCopy("Report Profit", "RPP1", 30)
        NewCopy("Report Profit", "RPP2", 12.5)
        ' Single needs exactly one row for the title, so both copies must fall under one header;
        ' the third cell is the total, 30 + 12.5 = 42.5.
        Dim row As String = Report("cmdRevenue", "Total Profit By Title (Sorted By Title)").Single(Function(r) r.Contains("|Report Profit|"))
        Assert.Equal(42.5, CDbl(row.Split("|"c)(2)))
    End Sub

    <Fact>
    Public Sub PerCustomerReportsShowTheCustomersFinesAndRentals()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Fined1")
        Dim item As Integer = NewCopy("Report Fined", "RPF1")
        NewRental(cust, item, Today.AddDays(-5), Today.AddDays(-4))
        ' The fine of 9 is attached to the customer's latest rental transaction.
        Sql("INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON) VALUES (?, (SELECT max(RENTL_TRANS_ID) FROM VJ_RENTAL_TRANS_HEADER WHERE CUST_REF = ?), ?, 9, 'Late return')", cust, cust, item)
        Harness.Dialogs.Clear()
        ' All dates, then from ten days back to the picker's default end date, then all dates
        ' again.
        Assert.Contains(Report("cmdCusReports", "All Fines By Customer", Sub() ForCustomer("Fined1", Nothing)), Function(row) row.Contains("|Late return|"))
        Assert.Contains(Report("cmdCusReports", "Items Rented By Customer", Sub() ForCustomer("Fined1", Today.AddDays(-10))), Function(row) row.StartsWith("Report Fined|"))
        Assert.Contains(Report("cmdCusReports", "Items Rented By Customer", Sub() ForCustomer("Fined1", Nothing)), Function(row) row.StartsWith("Report Fined|"))
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
    End Sub

    <Fact>
    Public Sub PerCustomerPeriodReportsReadTheDatesUnderAMonthFirstCulture()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Fined2")
        Dim item As Integer = NewCopy("Report Fined US", "RPF2")
        ' Day 15 cannot be read as a month, so a day/month swap of this date cannot pass as
        ' another valid date.
        Dim day As New Date(2003, 5, 15)
        NewRental(cust, item, day, day.AddDays(1))
        ' LAST_UPD_DTE is given as a Date value here, unlike the formatted text of the rental
        ' dates.
        Sql("INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_DTE) VALUES (?, (SELECT max(RENTL_TRANS_ID) FROM VJ_RENTAL_TRANS_HEADER WHERE CUST_REF = ?), ?, 9, 'Late in May', ?)", cust, cust, item, day)
        ' The steps run under the culture of the thread that hands them to the program's thread.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Harness.Dialogs.Clear()
        Try
            ' The period runs from 14 May to 15 May 2003, so both rows fall inside it only if the
            ' dates are read correctly.
            Assert.Contains(Report("cmdCusReports", "All Fines By Customer", Sub() ForCustomer("Fined2", day.AddDays(-1), day)), Function(row) row.Contains("|Late in May|"))
            Assert.Contains(Report("cmdCusReports", "Items Rented By Customer", Sub() ForCustomer("Fined2", day.AddDays(-1), day)), Function(row) row.StartsWith("Report Fined US|"))
        Finally
            ' Restored even when an assertion fails, so later tests keep the original culture.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
    End Sub

    <Fact>
    Public Sub RentalIncomeByDateSumsTheDaysRentalsInThePeriod()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        Dim cust As Integer = NewCustomer("Income1")
        ' Two rentals on 15 March 2001 at 7 and 8 should sum to 15; the one on 14 March at 5 lies
        ' outside the one-day period.
        Dim day As New Date(2001, 3, 15)
        NewRental(cust, NewCopy("Report Income", "RPI1"), day, day.AddDays(1), 7)
        NewRental(cust, NewCopy("Report Income", "RPI2"), day, day.AddDays(1), 8)
        NewRental(cust, NewCopy("Report Income", "RPI3"), day.AddDays(-1), day, 5)
        Dim period As Action =
            Sub()
                Dim form As frmReportManager_DateRangeSelector = Harness.OpenForm(Of frmReportManager_DateRangeSelector)()
                form.dtpFromDate.Value = day
                form.dtpToDate.Value = day
                Harness.Click(form, "cmdRunReport")
            End Sub
        Dim shown As List(Of String) = Report("cmdRevenue", "Total Rental Income By Date Rented", period)
        ' Past the header there must be exactly one row: the date as Convert.ToString writes it
        ' under the current culture, then 15.
        Assert.Equal({Convert.ToString(day) & "|15"}, shown.Skip(1))
    End Sub

    <Fact>
    Public Sub ContractPaymentsGraphShowsThePaymentAndPreviewsIt()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        StoreInfo()
        ' Paid 20 days ago, so it falls inside the report's last 30 days.
        Sql("INSERT INTO VJ_CONTRACT_PAYMENT_TRANS (CUST_REF, PLAN_NAME, AMOUNT_PAID, LAST_UPD_DTE) VALUES (?, 'Gold', 123, ?)", NewCustomer("Payer1"), Today.AddDays(-20))
        Dim points As New List(Of Single), labels As New List(Of String), colours As New HashSet(Of Integer)
        Harness.Dialogs.Clear()
        Dim graphAndPreview As Func(Of Form, Boolean) =
            Function(f)
                Dim graph As frmReports_Graph = TryCast(f, frmReports_Graph)
                ' The Tag stops the graph from being read twice if the handler sees it again.
                If graph IsNot Nothing AndAlso f.Tag Is Nothing Then
                    f.Tag = True
                    points.AddRange(graph.GraphControl.GraphItems.Select(Function(i) i.Y))
                    labels.AddRange(graph.GraphControl.GraphItems.Select(Function(i) i.AxisLabel))
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Harness.Click(f, "cmdPrintPreview")
                                                        f.Close()
                                                    End Sub))
                ElseIf TypeOf f Is frmPrintPreview Then
                    ' No printer here to lay out the preview: the page is drawn as for the printer.
                    Dim doc As Printing.PrintDocument = CType(f, frmPrintPreview).PrintPreviewControl1.Document
                    ' The page is drawn on an 850 by 1100 bitmap with a 700 by 900 margin area at
                    ' offset 50.
                    Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
                        g.Clear(Color.White)
                        ' Calls the document's protected OnPrintPage by reflection, passing no
                        ' page settings.
                        doc.GetType.GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doc, {New Printing.PrintPageEventArgs(g, New Rectangle(50, 50, 700, 900), New Rectangle(0, 0, 850, 1100), Nothing)})
                        ' Every second pixel on each axis is sampled, 425 by 550 points, and only
                        ' distinct colours are kept.
                        For x As Integer = 0 To 849 Step 2
                            For y As Integer = 0 To 1099 Step 2
                                colours.Add(page.GetPixel(x, y).ToArgb)
                            Next
                        Next
                    End Using
                    f.Close()
                End If
                ' Graph and preview forms are claimed; any other form goes back to the harness.
                Return graph IsNot Nothing OrElse TypeOf f Is frmPrintPreview
            End Function
        Report("cmdRevenue", "Total Contract Payments By Date Paid - Last 30 Days", other:=graphAndPreview)
        Assert.Contains(123.0F, points)
        Assert.Contains(Format(Today.AddDays(-20), "dd/MM/yyyy"), labels)
        ' More than two colours means the page holds the white background and at least two other
        ' colours from the graph.
        Assert.True(colours.Count > 2, "the printed page shows the graph, not a blank capture")
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
    End Sub

    <Fact>
    Public Sub ReportGroupsFollowTheUsersReportRights()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim rights As Action(Of Boolean) =
            Sub(allowed) Sql(SubMain.SecurityDBConn, "UPDATE User_Permissions SET RptRevenue = ? WHERE UserID = 1", allowed)
        Try
            rights(False)
            ' Logging in again after the change; the checks below depend on the new rights being
            ' in effect.
            Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "mnuReportManager")
                            Dim manager As frmReportManager = Harness.OpenForm(Of frmReportManager)()
                            Assert.False(manager.cmdRevenue.Enabled)
                            Assert.True(manager.cmdCusReports.Enabled)
                            manager.Dispose()
                        End Sub)
        Finally
            ' Restored and logged in again in Finally so that later tests can still open revenue
            ' reports.
            rights(True)
            Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        End Try
    End Sub
End Class
