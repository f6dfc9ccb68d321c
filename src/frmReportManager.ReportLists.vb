' Builds the report-selection tree for each report category, applies an optional colour scheme
' read from the config file, checks that store details exist, and runs the customer reports.
' ShowReportList clears trvReportList, sets CanSelectReport to False and hands off to one builder
' per category. The builder adds the nodes, highlights the matching category button and sets
' CanSelectReport back to True. Each Report_ method empties its dataset tables, then fills store
' info and the report's main table through one OleDb adapter on VJDBConn, stepping pgbar1 through
' 30, 60, 80 and 100. It then either binds a Crystal report and passes it to ShowReport, or shows
' a message and resets the progress panel.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Reads the config file on every call and changes the form only when EnableColourScheme is
    ''' "TRUE". It sets the toolbar background, the text colour of the blend panel's controls and
    ''' the panel's gradient direction and colours, then repaints. Any failure goes to AppErrors,
    ''' and the steps after the failing one are skipped.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim LoadColour As clsConfigSettingClass
            Dim ctl As Control

            LoadColour = New clsConfigSettingClass
            ' The file is looked up beside the executable, so the scheme follows the install
            ' folder rather than the current directory.
            LoadColour.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Exact, case-sensitive string match, so "True" or "true" leaves the scheme off and
            ' the form keeps its designer colours.
            If LoadColour.MyGet("EnableColourScheme") = "TRUE" Then
                If LoadColour.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar7.CustomBackground = True
                    CommandBar7.EnableCustomize = True
                    ' FromHtml accepts values such as "#336699" or a named colour like "Red". A
                    ' value it cannot parse throws, which jumps to the Catch block before the font
                    ' and blend settings are applied.
                    CommandBar7.BackColor = System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("ToolbarColour"))
                Else
                    CommandBar7.CustomBackground = False
                End If

                ' Set font clour scheme
                For Each ctl In BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 are recoloured; controls nested inside
                    ' containers on the panel keep their own ForeColor.
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("FontColour"))
                Next

                ' A BlendDir value matching none of the four cases leaves the panel's current
                ' Blend unchanged, though the toolbar and font colours are still applied.
                Select Case LoadColour.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("EndColour")))
                    Case "ForwardDiagonal"

                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(LoadColour.MyGet("EndColour")))
                End Select
                Me.Refresh()

            End If

        Catch ex As Exception
            ' Errors are reported to AppErrors with a context label rather than raised to the
            ' caller.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when VJ_STORE_INFO has at least one row with a non-null STORE_NAME.
    ''' Otherwise it offers to open the store details dialog and always returns False, so the caller
    ''' must not build the report on False.
    ''' </summary>
    Private Function DoesStoreInfoExist() As Boolean
        '........Method to check if store info exists.
        Dim CountStoreRecords As OleDb.OleDbCommand
        Dim rtnValue As Int32
        Dim AskUSer As DialogResult
        Dim OptionsReportsForm As frmOptions_StoreInfo
        ' Count(STORE_NAME) counts only non-null names and returns 0 on an empty table, so the
        ' scalar is never null here.
        CountStoreRecords = New OleDb.OleDbCommand("SELECT Count(STORE_NAME) FROM VJ_STORE_INFO", VJDBConn)
        ' ExecuteScalar returns an Object; the implicit conversion to Int32 relies on late
        ' conversion being allowed in this project.
        rtnValue = CountStoreRecords.ExecuteScalar
        If rtnValue > 0 Then
            Return True
        Else
            AskUSer = MessageBox.Show("You cannot view this report because your store's information is missing." & vbCrLf & _
                                "Would you like to input your store's details now?", "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If AskUSer = DialogResult.Yes Then
                ' The progress panel is cleared before the modal dialog opens, so it does not stay
                ' visible behind the dialog.
                pgbar1.Value = 0
                panelProgress.Visible = False
                pgbar1.Refresh()
                Try
                    OptionsReportsForm = New frmOptions_StoreInfo
                    With OptionsReportsForm
                        .ShowDialog()
                    End With
                Catch ex As Exception

                Finally
                    ' The cursor is restored whether the dialog opens normally or throws.
                    RestoreCursor()
                End Try
                ' Still False after the user enters details, so the user has to request the report
                ' again.
                Return False
            End If
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
            ' The user declined; the progress panel is reset in the same way and no report is
            ' produced.
            Return False

        End If

    End Function
    ''' <summary>
    ''' Relies on ShowReportList having cleared the tree first, because nodes are addressed by
    ''' position. Nodes(0) to Nodes(6) must be the seven group nodes just added, in this order.
    ''' Adding or reordering a group means shifting every index that follows.
    ''' </summary>
    Private Sub ShowCustomerReportList()
        '.....Method to add the list when someone selects the Customer Report tab
        With trvReportList
            .Nodes.Add("Customer Lists")
            ' Image 0 marks a group node. Groups get no SelectedImageIndex here, so they use the
            ' tree's default selected image.
            .Nodes(0).ImageIndex = 0
            .Nodes.Add("Status Reports")
            .Nodes(1).ImageIndex = 0
            .Nodes.Add("Balances")
            .Nodes(2).ImageIndex = 0
            .Nodes.Add("Contract Payments")
            .Nodes(3).ImageIndex = 0
            .Nodes.Add("Fines & Balance Adjustments")
            .Nodes(4).ImageIndex = 0
            .Nodes.Add("Rental History")
            .Nodes(5).ImageIndex = 0
            .Nodes.Add("Wish lists")
            .Nodes(6).ImageIndex = 0
            ' Leaf nodes use image 1, and selected image 2 is unique to the customer list. Each
            ' category builder uses its own selected image: 3 rentals, 4 reservations, 5
            ' transactions, 6 revenue.
            .Nodes(0).Nodes.Add("All Customers")
            .Nodes(0).Nodes(0).ImageIndex = 1
            .Nodes(0).Nodes(0).SelectedImageIndex = 2
            .Nodes(0).Nodes.Add("All Customers By Date Joined")
            .Nodes(0).Nodes(1).ImageIndex = 1
            .Nodes(0).Nodes(1).SelectedImageIndex = 2
            .Nodes(0).Nodes.Add("All Customers With Authorized Renters")
            .Nodes(0).Nodes(2).ImageIndex = 1
            .Nodes(0).Nodes(2).SelectedImageIndex = 2
            .Nodes(1).Nodes.Add("All In-Active Customers")
            .Nodes(1).Nodes(0).ImageIndex = 1
            .Nodes(1).Nodes(0).SelectedImageIndex = 2
            .Nodes(2).Nodes.Add("Customers with Negative Balances")
            .Nodes(2).Nodes(0).ImageIndex = 1
            .Nodes(2).Nodes(0).SelectedImageIndex = 2
            .Nodes(3).Nodes.Add("Contract Payments By Customer")
            .Nodes(3).Nodes(0).ImageIndex = 1
            .Nodes(3).Nodes(0).SelectedImageIndex = 2
            .Nodes(3).Nodes.Add("Contract Payments By Date")
            .Nodes(3).Nodes(1).ImageIndex = 1
            .Nodes(3).Nodes(1).SelectedImageIndex = 2
            .Nodes(4).Nodes.Add("Balance Adjustments By Customer")
            .Nodes(4).Nodes(0).ImageIndex = 1
            .Nodes(4).Nodes(0).SelectedImageIndex = 2
            .Nodes(4).Nodes.Add("All Fines By Customer")
            .Nodes(4).Nodes(1).ImageIndex = 1
            .Nodes(4).Nodes(1).SelectedImageIndex = 2
            .Nodes(5).Nodes.Add("Items Rented By Customer")
            .Nodes(5).Nodes(0).ImageIndex = 1
            .Nodes(5).Nodes(0).SelectedImageIndex = 2
            .Nodes(6).Nodes.Add("Full Wish list report by Rental")
            .Nodes(6).Nodes(0).ImageIndex = 1
            .Nodes(6).Nodes(0).SelectedImageIndex = 2
            ' The active category button gets imgSelected for both normal and hover, so hovering
            ' does not change its look. The other four buttons are reset to the plain and hover
            ' images.
            cmdCusReports.NormalImage = imgSelected.Image
            cmdCusReports.HoverImage = imgSelected.Image
            cmdRentals.NormalImage = imgBK.Image
            cmdRentals.HoverImage = imgHover.Image
            cmdReservations.NormalImage = imgBK.Image
            cmdReservations.HoverImage = imgHover.Image
            cmdTransactions.NormalImage = imgBK.Image
            cmdTransactions.HoverImage = imgHover.Image
            cmdRevenue.NormalImage = imgBK.Image
            cmdRevenue.HoverImage = imgHover.Image
        End With
        ' Re-enables report selection that ShowReportList switched off before rebuilding the tree.
        CanSelectReport = True
    End Sub
    ''' <summary>
    ''' Same positional layout as the customer list: three groups at indices 0 to 2, then their
    ''' leaves, with selected image 3.
    ''' </summary>
    Private Sub ShowRentalsReportList()
        '.....Method to add the list when someone selects the Rentals Report tab
        With trvReportList
            .Nodes.Add("Rental Lists")
            .Nodes(0).ImageIndex = 0
            .Nodes.Add("Status Reports")
            .Nodes(1).ImageIndex = 0
            .Nodes.Add("Out Rentals")
            .Nodes(2).ImageIndex = 0
            .Nodes(0).Nodes.Add("All Titles")
            .Nodes(0).Nodes(0).ImageIndex = 1
            .Nodes(0).Nodes(0).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals")
            .Nodes(0).Nodes(1).ImageIndex = 1
            .Nodes(0).Nodes(1).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals By Date Created")
            .Nodes(0).Nodes(2).ImageIndex = 1
            .Nodes(0).Nodes(2).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals By Category")
            .Nodes(0).Nodes(3).ImageIndex = 1
            .Nodes(0).Nodes(3).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals By Rental Number")
            .Nodes(0).Nodes(4).ImageIndex = 1
            .Nodes(0).Nodes(4).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals By Last Modified Date/Time")
            .Nodes(0).Nodes(5).ImageIndex = 1
            .Nodes(0).Nodes(5).SelectedImageIndex = 3
            .Nodes(0).Nodes.Add("All Rentals By Genre")
            .Nodes(0).Nodes(6).ImageIndex = 1
            .Nodes(0).Nodes(6).SelectedImageIndex = 3
            .Nodes(1).Nodes.Add("All Inactive Rentals")
            .Nodes(1).Nodes(0).ImageIndex = 1
            .Nodes(1).Nodes(0).SelectedImageIndex = 3
            .Nodes(2).Nodes.Add("Overdue Rentals")
            .Nodes(2).Nodes(0).ImageIndex = 1
            .Nodes(2).Nodes(0).SelectedImageIndex = 3
            .Nodes(2).Nodes.Add("Rentals Due Today")
            .Nodes(2).Nodes(1).ImageIndex = 1
            .Nodes(2).Nodes(1).SelectedImageIndex = 3
            .Nodes(2).Nodes.Add("All Out Rentals")
            .Nodes(2).Nodes(2).ImageIndex = 1
            .Nodes(2).Nodes(2).SelectedImageIndex = 3

            cmdCusReports.NormalImage = imgBK.Image
            cmdCusReports.HoverImage = imgHover.Image
            cmdRentals.NormalImage = imgSelected.Image
            cmdRentals.HoverImage = imgSelected.Image
            cmdReservations.NormalImage = imgBK.Image
            cmdReservations.HoverImage = imgHover.Image
            cmdTransactions.NormalImage = imgBK.Image
            cmdTransactions.HoverImage = imgHover.Image
            cmdRevenue.NormalImage = imgBK.Image
            cmdRevenue.HoverImage = imgHover.Image
        End With
        CanSelectReport = True
    End Sub
    ''' <summary>
    ''' Reservations have no group level; all five reports are top-level leaf nodes using image 1
    ''' and selected image 4.
    ''' </summary>
    Private Sub ShowReservationsReportList()
        '.....Method to add the list when someone selects the Reservations Report tab
        With trvReportList
            .Nodes.Add("Todays Open Reservations")
            .Nodes(0).ImageIndex = 1
            .Nodes(0).SelectedImageIndex = 4
            .Nodes.Add("All Open Reservations")
            .Nodes(1).ImageIndex = 1
            .Nodes(1).SelectedImageIndex = 4
            .Nodes.Add("All Open Reservations By Date")
            .Nodes(2).ImageIndex = 1
            .Nodes(2).SelectedImageIndex = 4
            .Nodes.Add("All Open Reservations by Customer")
            .Nodes(3).ImageIndex = 1
            .Nodes(3).SelectedImageIndex = 4
            .Nodes.Add("All Closed Reservations by Date")

            .Nodes(4).ImageIndex = 1
            .Nodes(4).SelectedImageIndex = 4
        End With
        cmdCusReports.NormalImage = imgBK.Image
        cmdCusReports.HoverImage = imgHover.Image
        cmdRentals.NormalImage = imgBK.Image
        cmdRentals.HoverImage = imgHover.Image
        cmdReservations.NormalImage = imgSelected.Image
        cmdReservations.HoverImage = imgSelected.Image
        cmdTransactions.NormalImage = imgBK.Image
        cmdTransactions.HoverImage = imgHover.Image
        cmdRevenue.NormalImage = imgBK.Image
        cmdRevenue.HoverImage = imgHover.Image

        CanSelectReport = True
    End Sub
    ''' <summary>
    ''' One group node holds all five transaction reports, each with selected image 5.
    ''' </summary>
    Private Sub ShowTransactionsReportList()
        '.....Method to add the list when someone selects the Transactions Report tab
        With trvReportList
            .Nodes.Add("Rental Transactions")
            .Nodes(0).ImageIndex = 0
            .Nodes(0).Nodes.Add("Today's Rental Tranactions")
            .Nodes(0).Nodes(0).ImageIndex = 1
            .Nodes(0).Nodes(0).SelectedImageIndex = 5
            .Nodes(0).Nodes.Add("Yesterday's Rental Tranactions")
            .Nodes(0).Nodes(1).ImageIndex = 1
            .Nodes(0).Nodes(1).SelectedImageIndex = 5
            .Nodes(0).Nodes.Add("All Rental Tranactions")
            .Nodes(0).Nodes(2).ImageIndex = 1
            .Nodes(0).Nodes(2).SelectedImageIndex = 5
            .Nodes(0).Nodes.Add("All Rental Tranactions By Date")
            .Nodes(0).Nodes(3).ImageIndex = 1
            .Nodes(0).Nodes(3).SelectedImageIndex = 5
            .Nodes(0).Nodes.Add("All Rental Tranactions By Customer")
            .Nodes(0).Nodes(4).ImageIndex = 1
            .Nodes(0).Nodes(4).SelectedImageIndex = 5
        End With
        cmdCusReports.NormalImage = imgBK.Image
        cmdCusReports.HoverImage = imgHover.Image
        cmdRentals.NormalImage = imgBK.Image
        cmdRentals.HoverImage = imgHover.Image
        cmdReservations.NormalImage = imgBK.Image
        cmdReservations.HoverImage = imgHover.Image
        cmdTransactions.NormalImage = imgSelected.Image
        cmdTransactions.HoverImage = imgSelected.Image
        cmdRevenue.NormalImage = imgBK.Image
        cmdRevenue.HoverImage = imgHover.Image
        CanSelectReport = True
    End Sub
    ''' <summary>
    ''' Three groups of profit, income and statistics reports; every leaf uses selected image 6.
    ''' </summary>
    Private Sub ShowRevenueReportList()
        '.....Method to add the list when someone selects the Revenue Report tab
        With trvReportList
            .Nodes.Add("Rental Profit Reports")
            .Nodes(0).ImageIndex = 0
            .Nodes.Add("Income Statements")
            .Nodes(1).ImageIndex = 0
            .Nodes.Add("Statistical Reports")
            .Nodes(2).ImageIndex = 0

            .Nodes(0).Nodes.Add("Total Profit By Title (Sorted By Title)")
            .Nodes(0).Nodes(0).ImageIndex = 1
            .Nodes(0).Nodes(0).SelectedImageIndex = 6
            .Nodes(0).Nodes.Add("Total Profit By Title (Sorted By Profit)")
            .Nodes(0).Nodes(1).ImageIndex = 1
            .Nodes(0).Nodes(1).SelectedImageIndex = 6
            .Nodes(0).Nodes.Add("Total Profit by Rental Item(Sorted by Title)")
            .Nodes(0).Nodes(2).ImageIndex = 1
            .Nodes(0).Nodes(2).SelectedImageIndex = 6
            .Nodes(0).Nodes.Add("Total Profit by Rental Item(Sorted by Profit)")
            .Nodes(0).Nodes(3).ImageIndex = 1
            .Nodes(0).Nodes(3).SelectedImageIndex = 6

            .Nodes(1).Nodes.Add("Income Statement - Today")
            .Nodes(1).Nodes(0).ImageIndex = 1
            .Nodes(1).Nodes(0).SelectedImageIndex = 6
            .Nodes(1).Nodes.Add("Income Statement By Date - Last 30 Days")
            .Nodes(1).Nodes(1).ImageIndex = 1
            .Nodes(1).Nodes(1).SelectedImageIndex = 6
            .Nodes(1).Nodes.Add("Income Statement By Date - All")
            .Nodes(1).Nodes(2).ImageIndex = 1
            .Nodes(1).Nodes(2).SelectedImageIndex = 6

            .Nodes(2).Nodes.Add("Total Number Of Rentals By Date Rented")
            .Nodes(2).Nodes(0).ImageIndex = 1
            .Nodes(2).Nodes(0).SelectedImageIndex = 6
            .Nodes(2).Nodes.Add("Total Rental Income By Date Rented")
            .Nodes(2).Nodes(1).ImageIndex = 1
            .Nodes(2).Nodes(1).SelectedImageIndex = 6
            .Nodes(2).Nodes.Add("Total Product Sales By Date")
            .Nodes(2).Nodes(2).ImageIndex = 1
            .Nodes(2).Nodes(2).SelectedImageIndex = 6
            .Nodes(2).Nodes.Add("Total Contract Payments By Date Paid - Last 30 Days")
            .Nodes(2).Nodes(3).ImageIndex = 1
            .Nodes(2).Nodes(3).SelectedImageIndex = 6


        End With
        CanSelectReport = True
        cmdCusReports.NormalImage = imgBK.Image
        cmdCusReports.HoverImage = imgHover.Image
        cmdRentals.NormalImage = imgBK.Image
        cmdRentals.HoverImage = imgHover.Image
        cmdReservations.NormalImage = imgBK.Image
        cmdReservations.HoverImage = imgHover.Image
        cmdTransactions.NormalImage = imgBK.Image
        cmdTransactions.HoverImage = imgHover.Image
        cmdRevenue.NormalImage = imgSelected.Image
        cmdRevenue.HoverImage = imgSelected.Image
        CanSelectReport = True

    End Sub
    ''' <summary>
    ''' Entry point for switching category. ListType must be one of the five exact strings below;
    ''' any other value leaves the tree empty and CanSelectReport False.
    ''' </summary>
    Private Sub ShowReportList(ByVal ListType As String)
        ' load report list into the treeview
        WaitCursor()
        ' Blocks report selection while nodes are being rebuilt. Each builder sets it back to True
        ' when it finishes.
        CanSelectReport = False
        Try
            ' Clearing is required before any builder runs, because the builders index nodes from
            ' 0.
            trvReportList.Nodes.Clear()
            Select Case ListType
                Case "Customers"
                    ShowCustomerReportList()
                Case "Rentals"
                    ShowRentalsReportList()
                Case "Reservations"
                    ShowReservationsReportList()
                Case "Transactions"
                    ShowTransactionsReportList()
                Case "Revenue"
                    ShowRevenueReportList()
            End Select
        Catch ex As Exception
            ' If a builder throws part way, the tree may be partly built and CanSelectReport stays
            ' False.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Report Lists", Me.Name.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Loads store info and all customers sorted by surname into the customer dataset, then shows
    ''' the all-customers report if at least one customer exists.
    ''' </summary>
    Private Sub Report_AllCustomers()
        ' DataAdapter.Fill appends rows, so both tables are emptied first. Otherwise running the
        ' report twice would double every row.
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        Dim TempAdapter As OleDb.OleDbDataAdapter
        Dim SqlStmt As String

        SqlStmt = "SELECT * FROM VJ_STORE_INFO"
        ' One adapter serves both queries; only its CommandText changes between fills.
        TempAdapter = New OleDb.OleDbDataAdapter(SqlStmt, VJDBConn)
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_STORE_INFO)
        ' The progress values are fixed steps: 30 after store info, 60 after the main table, 80
        ' once the report object exists and 100 just before display.
        pgbar1.Value = 30
        SqlStmt = "SELECT * FROM VJ_CUSTOMERS ORDER BY CUST_SURNAME"
        TempAdapter.SelectCommand.CommandText = SqlStmt
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_CUSTOMERS)
        pgbar1.Value = 60

        ' Only the customer table is checked; empty store info does not stop the report here.
        If Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Rows.Count > 0 Then
            Dim CustReport As rpt_Customers_AllCust
            CustReport = New rpt_Customers_AllCust
            pgbar1.Value = 80

            CustReport.SetDataSource(Ds_Customers_AllCustomers1)
            pgbar1.Value = 100
            ' The progress panel is hidden and repainted before ShowReport is called.
            panelProgress.Visible = False
            pgbar1.Refresh()
            ShowReport(CustReport, False)
        Else
            ' No rows: tell the user and reset the progress panel instead of opening an empty
            ' report.
            MessageBox.Show("No customers Found!", "Video Junky: Report Manager", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Same flow as Report_AllCustomers but ordered by JOIN_DTE, with a different report class and
    ''' True passed to ShowReport.
    ''' </summary>
    Private Sub Report_AllCustByJoinDTE()
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        Dim TempAdapter As OleDb.OleDbDataAdapter
        Dim SqlStmt As String

        SqlStmt = "SELECT * FROM VJ_STORE_INFO"
        TempAdapter = New OleDb.OleDbDataAdapter(SqlStmt, VJDBConn)
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_STORE_INFO)
        pgbar1.Value = 30
        SqlStmt = "SELECT * FROM VJ_CUSTOMERS ORDER BY JOIN_DTE"
        TempAdapter.SelectCommand.CommandText = SqlStmt
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_CUSTOMERS)
        pgbar1.Value = 60

        If Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Rows.Count > 0 Then
            Dim JDateRpt As rpt_Customers_AllCustByJoinDate
            JDateRpt = New rpt_Customers_AllCustByJoinDate
            pgbar1.Value = 80

            JDateRpt.SetDataSource(Ds_Customers_AllCustomers1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ShowReport(JDateRpt, True)
        Else
            MessageBox.Show("No customers Found!", "Video Junky: Report Manager", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Same flow, restricted to accounts whose ACC_STATUS is FALSE and ordered by surname.
    ''' </summary>
    Private Sub Report_AllInActiveCustomers()
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        Dim TempAdapter As OleDb.OleDbDataAdapter
        Dim SqlStmt As String

        SqlStmt = "SELECT * FROM VJ_STORE_INFO"
        TempAdapter = New OleDb.OleDbDataAdapter(SqlStmt, VJDBConn)
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_STORE_INFO)
        pgbar1.Value = 30
        SqlStmt = "SELECT * FROM VJ_CUSTOMERS WHERE ACC_STATUS = FALSE ORDER BY CUST_SURNAME"
        TempAdapter.SelectCommand.CommandText = SqlStmt
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_CUSTOMERS)
        pgbar1.Value = 60

        If Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Rows.Count > 0 Then
            Dim CustReport As rpt_Customers_AllInActiveCust
            CustReport = New rpt_Customers_AllInActiveCust
            pgbar1.Value = 80

            CustReport.SetDataSource(Ds_Customers_AllCustomers1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ShowReport(CustReport, False)
        Else
            ' An empty result is reported as there being no in-active customers, not as an error
            ' in the query.
            MessageBox.Show("There are no in-active customers", "Video Junky: Report Manager", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Same flow, selecting customers whose ACC_BAL is strictly below zero, so a balance of exactly
    ''' 0 is excluded.
    ''' </summary>
    Private Sub Report_CustomersWithNegBalance()
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        Dim TempAdapter As OleDb.OleDbDataAdapter
        Dim SqlStmt As String

        SqlStmt = "SELECT * FROM VJ_STORE_INFO"
        TempAdapter = New OleDb.OleDbDataAdapter(SqlStmt, VJDBConn)
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_STORE_INFO)
        pgbar1.Value = 30
        ' No ORDER BY, so row order is left to the database and the report's own sorting.
        SqlStmt = "SELECT * FROM VJ_CUSTOMERS WHERE ACC_BAL < 0 "
        TempAdapter.SelectCommand.CommandText = SqlStmt
        TempAdapter.Fill(Ds_Customers_AllCustomers1.VJ_CUSTOMERS)
        pgbar1.Value = 60

        If Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Rows.Count > 0 Then
            Dim CustReport As rpt_Customers_CustWithNegBalance
            CustReport = New rpt_Customers_CustWithNegBalance
            pgbar1.Value = 80

            CustReport.SetDataSource(Ds_Customers_AllCustomers1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ShowReport(CustReport, False)
        Else
            MessageBox.Show("There are no customers with negative balances!", "Video Junky: Report Manager", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Fills a different dataset, DS_AllVideoJunky1, with store info and one row per customer and
    ''' authorized-renter pair. The report is bound to that dataset, not the customer dataset.
    ''' </summary>
    Private Sub Report_AuthRentersByCustomers()
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        ' Tables in the customer dataset are emptied here even though this report neither fills
        ' nor binds them.
        Ds_Customers_AllCustomers1.VJ_AUTH_RENTERS.Clear()
        Ds_Customers_AllCustomers1.VJ_RENTAL_TRANS_FINES.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vwAuthRentersByCustomer.Clear()

        Dim TempAdapter As OleDb.OleDbDataAdapter
        Dim SqlStmt As String

        SqlStmt = "SELECT * FROM VJ_STORE_INFO"
        TempAdapter = New OleDb.OleDbDataAdapter(SqlStmt, VJDBConn)
        TempAdapter.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' The Is Not Null filter on AUTH_NAME drops customers with no matching renter, so the LEFT
        ' JOIN acts like an inner join. A customer with two authorized renters produces two rows.
        SqlStmt = "SELECT *  FROM VJ_CUSTOMERS LEFT JOIN VJ_AUTH_RENTERS ON VJ_CUSTOMERS.CUST_REF = VJ_AUTH_RENTERS.CUST_REF  WHERE (((VJ_AUTH_RENTERS.AUTH_NAME) Is Not Null))"
        TempAdapter.SelectCommand.CommandText = SqlStmt
        TempAdapter.Fill(DS_AllVideoJunky1.vwAuthRentersByCustomer)
        pgbar1.Value = 60

        ' The count is taken on the joined table, so "none found" means no customer has a named
        ' authorized renter.
        If DS_AllVideoJunky1.vwAuthRentersByCustomer.Rows.Count > 0 Then
            Dim CustReport As rpt_Customers_AuthRentersByCustomer
            CustReport = New rpt_Customers_AuthRentersByCustomer
            pgbar1.Value = 80

            CustReport.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ShowReport(CustReport, True)
        Else
            MessageBox.Show("No Authorized Renters Found!", "Video Junky: Report Manager", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If

    End Sub


End Class
