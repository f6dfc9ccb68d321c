Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

''' <summary>
''' Runs the Report Manager's per-day totals over a chosen period.
''' </summary>
Public Class frmReportManager_DateRangeSelector

    ''' <summary>
    ''' The caller sets this before the form loads, because Load puts it in the title.
    ''' </summary>
    Public ReportType As String

    ''' <summary>
    ''' Shared FROM/WHERE/GROUP BY tail for both rental queries. OleDb binds the two ? placeholders
    ''' by position, not by name, so the first value added fills the lower bound and the second
    ''' fills the upper bound. The query returns one row for each distinct RENTED_DTE value in the
    ''' range.
    ''' </summary>
    Private Const RentalsByDate As String = " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
        "WHERE (VJ_RENTAL_TRANS_HEADER.RENTED_DTE >= ?) AND (VJ_RENTAL_TRANS_HEADER.RENTED_DTE < ?) GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE ORDER BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Styling and colours are applied before the title is set. A ReportType of "Total Product
    ''' Sales By Date" gives the title "Report Manager [Total Product Sales By Date]".
    ''' </summary>
    Private Sub frmReportManager_DateRangeSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        Me.Text = "Report Manager [" & ReportType & "]"
    End Sub

    ''' <summary>
    ''' Reads the settings file from the executable's folder and changes nothing unless
    ''' EnableColourScheme is exactly "TRUE", which is a case-sensitive match. Only direct children
    ''' of BlendPanel1 get the font colour. An unreadable colour value throws, the rest of the
    ''' scheme is skipped, and the error is reported.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim ConfigForm As New clsConfigSettingClass
            ConfigForm.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If ConfigForm.MyGet("EnableColourScheme") = "TRUE" Then
                Dim ctrl As Control
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(ConfigForm.MyGet("FontColour"))
                Next
                ' An unrecognised BlendDir keeps the designer's blend.
                Select Case ConfigForm.MyGet("BlendDir")
                    Case "Horizontal", "Vertical", "ForwardDiagonal", "BackwardDiagonal"
                        ' Enum.Parse turns the accepted name into a BlendStyle. Because the Case
                        ' already limits the name to these four, Parse is never handed a name
                        ' outside them.
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(CType([Enum].Parse(GetType(VbPowerPack.BlendStyle), ConfigForm.MyGet("BlendDir")), VbPowerPack.BlendStyle), ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                End Select
                Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a query by ReportType, binds the period, fills a "DateRange" table and, only when rows
    ''' come back, adds store details and passes both tables to a report.
    ''' </summary>
    Private Sub RunReport()
        WaitCursor()
        Try
            Dim SQL As String
            ' ReportType must match one of these strings exactly; any other value runs nothing.
            Select Case ReportType
                Case "Total Number Of Rentals By Date Rented"
                    SQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE, Count(VJ_RENTAL_TRANS_ITEMS.ITEM_ID) AS TOTAL_RENTALS" & RentalsByDate
                Case "Total Rental Income By Date Rented"
                    SQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL_INCOME" & RentalsByDate
                Case "Total Product Sales By Date"
                    ' Product sales return two totals per day, the quantity sold and the sum of
                    ' line totals.
                    SQL = "SELECT VJ_PROD_SALES_HEADER.SALE_DATE, Sum(VJ_PROD_SALES_ITEMS.QTY) AS ITEMS_SOLD, Sum(VJ_PROD_SALES_ITEMS.LINETOTAL) AS TOTAL_SALES " & _
                        "FROM VJ_PROD_SALES_HEADER INNER JOIN VJ_PROD_SALES_ITEMS ON VJ_PROD_SALES_HEADER.SALE_ID = VJ_PROD_SALES_ITEMS.SALE_ID " & _
                        "WHERE (VJ_PROD_SALES_HEADER.SALE_DATE >= ?) AND (VJ_PROD_SALES_HEADER.SALE_DATE < ?) GROUP BY VJ_PROD_SALES_HEADER.SALE_DATE ORDER BY VJ_PROD_SALES_HEADER.SALE_DATE"
                Case Else
                    Exit Sub
            End Select
            Dim ReportDS As New DataSet("DS_DateRange")
            Dim ReportAdapter As New OleDbDataAdapter(SQL, VJDBConn)
            ' The upper bound is the day after the To date, so the whole To date is included.
            ReportAdapter.SelectCommand.Parameters.AddWithValue("@FROM_DATE", dtpFromDate.Value.Date)
            ' Must be added second to fill the second placeholder. A To date of day 10 at 2:15 pm
            ' becomes midnight on day 11, so every sale on day 10, at any time, is kept.
            ReportAdapter.SelectCommand.Parameters.AddWithValue("@TO_DATE", dtpToDate.Value.Date.AddDays(1))
            ReportAdapter.Fill(ReportDS, "DateRange")
            ' Tables(0) is the DateRange table, because it was the first table filled into this
            ' new DataSet.
            If ReportDS.Tables(0).Rows.Count > 0 Then
                ' Store details are fetched only when the period has data; the adapter variable is
                ' reused for this second query.
                ReportAdapter = New OleDbDataAdapter("SELECT * FROM VJ_STORE_INFO", VJDBConn)
                ReportAdapter.Fill(ReportDS, "VJ_STORE_INFO")
                Dim Report As New ReportClass(ReportType)
                ' The report receives the whole DataSet, so both DateRange and VJ_STORE_INFO are
                ' available to it.
                Report.SetDataSource(ReportDS)
                ShowReport(Report)
            Else
                MessageBox.Show("Nothing was found for this period!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Running Report", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the viewer at zoom 1 with the group tree hidden. ShowDialog then blocks until the
    ''' viewer is closed.
    ''' </summary>
    Private Sub ShowReport(ByRef Report As ReportDocument)
        Try
            Dim MyReport As New frmReportViewer
            With MyReport
                .crvDisplay.ReportSource = Report
                .crvDisplay.Zoom(1)
                .lblPageNumber.Text = "Page " & .crvDisplay.GetCurrentPageNumber()
                ' The toolbar button is unchecked so that it matches the hidden group tree.
                .cmdTreeView.Checked = False
                .crvDisplay.DisplayGroupTree = False
                ' The period dialog closes before the viewer opens.
                Me.Close()
                .ShowDialog()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Report Viewer", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunReport.Click
        RunReport()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closes the form without running a report.
        Me.Close()
    End Sub
End Class

