' Collects the options for two per-customer Crystal reports, fines and rented items, and then
' opens the chosen report in a viewer. The caller sets CustRef and ReportType before showing the
' form. On load the form applies the configured colour scheme and puts ReportType in its title.
' Either Run button calls RunReport, which picks a report builder by ReportType. Each builder
' clears its tables in the shared dataset DS_AllVideoJunky1, fills store details and the report's
' rows for either the picked date range or all dates, then hands the dataset to ShowReport or
' shows a message when no rows came back.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb

Public Class frmReportManager_CustParameters

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Customer key that is joined as text into every customer query in this form. It must be set
    ''' before a report runs.
    ''' </summary>
    Friend CustRef As Integer
    ''' <summary>
    ''' Holds the copy shown in picCustPhoto. The previous copy is disposed each time a new photo is
    ''' loaded.
    ''' </summary>
    Dim m_Bitmap As Bitmap ' Used for the photo.
    ''' <summary>
    ''' Must match one of the Case strings in RunReport exactly, or running a report does nothing.
    ''' It is also shown in the window title.
    ''' </summary>
    Public ReportType As String

    Private Sub frmReportManager_CustParameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Styling and colours are applied on load, so the form is themed before it first appears.
        StyleXP(Me)

        SetColourScheme()
        Me.Text = "Report Manager [" & ReportType & "]"
    End Sub

    Private Sub frmReportManager_CustParameters_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder and changes colours only when
    ''' EnableColourScheme reads exactly "TRUE". Otherwise the designer colours stay. A bad colour
    ''' string makes FromHtml throw, and the Catch turns that into an AppErrors report, so loading
    ''' goes on.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim objSettings As clsConfigSettingClass
        Dim crtl As Control
        Dim blend As String
        Try
            objSettings = New clsConfigSettingClass
            objSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If (objSettings.MyGet("EnableColourScheme") = "TRUE") Then
                If (objSettings.MyGet("CustomerToolBar") = "TRUE") Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour. Controls nested
                ' inside them keep their own colour.
                For Each crtl In BlendPanel1.Controls
                    crtl.ForeColor = System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("FontColour"))
                Next crtl

                blend = objSettings.MyGet("BlendDir")
                ' A BlendDir value that matches none of the four cases leaves the panel's current
                ' blend as it is.
                Select Case blend
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch exMain As Exception
            AppErrors(exMain.Message, exMain.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file is read fully into a memory stream, so no handle on the file stays open. The pixels
    ''' are then drawn onto a new Bitmap so that the stream-based bitmap can be disposed while the
    ''' copy stays valid for the picture box.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the image.
        If m_Bitmap IsNot Nothing Then m_Bitmap.Dispose()
        Dim bm_from_file As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Copy the Bitmap.
        m_Bitmap = New Bitmap(bm_from_file.Width, bm_from_file.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm_from_file, 0, 0, bm_from_file.Width, bm_from_file.Height)
        gr.Dispose()
        bm_from_file.Dispose()

        ' Display the result.
        Me.picCustPhoto.Image = m_Bitmap
        Me.picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Builds the fines report for CustRef. Both result tables are cleared first so that repeated
    ''' runs do not add rows on top of the previous ones. If neither radio button is checked, only
    ''' store details are filled and the "no fines" message follows.
    ''' </summary>
    Private Sub Report_AllFinesByCust()
        Dim SQL As String
        Dim daVJStoreInfo As OleDb.OleDbDataAdapter
        Dim start_date As Date
        Dim end_date As Date

        DS_AllVideoJunky1.vw_CustomerFines.Clear()

        'Get Store Information
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        SQL = "SELECT * FROM VJ_STORE_INFO"

        ' Store details go into VJ_STORE_INFO, which is part of the dataset handed to the report
        ' below.
        daVJStoreInfo = New OleDb.OleDbDataAdapter(SQL, VJDBConn)
        daVJStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        If rdoSpecPeriod.Checked = True Then
            ' In this branch the range filters on the date the fine was last updated, not on the
            ' rental date. DISTINCT removes repeats caused by the join to transaction items, where
            ' one header can match several item rows.
            SQL = "SELECT DISTINCT VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID, VJ_RENTAL_TRANS_FINES.ITEM_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.PAID_DATE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN, VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE , VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_DOB, VJ_CUSTOMERS.ACC_STATUS, VJ_CUSTOMERS.ACC_BAL " & _
                  " FROM (((VJ_RENTAL_TRANS_FINES LEFT OUTER JOIN VJ_RENTAL_TRANS_HEADER ON VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID = VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID) INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF = VJ_CUSTOMERS.CUST_REF) LEFT OUTER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) " & _
                   " WHERE (VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE >= ?) AND (VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE <= ?) AND (VJ_RENTAL_TRANS_FINES.CUST_REF = " & CustRef & ")"
            ' Uses the designer adapter OleDbDA. Its two parameters fill the two ? markers in
            ' order: first the start date, then the end date.
            OleDbDA.SelectCommand.CommandText = SQL

            OleDbDA.SelectCommand.Parameters(0).OleDbType = OleDb.OleDbType.VarWChar
            OleDbDA.SelectCommand.Parameters(1).OleDbType = OleDb.OleDbType.VarWChar

            ' Only the date part of each picker value is used, so its time of day is dropped.
            start_date = dtpFromDate.Value.Date
            end_date = dtpToDate.Value.Date

            OleDbDA.SelectCommand.Parameters(0).Value = start_date
            ' The upper bound is one day past the chosen end date, so entries at any time on the
            ' end day are included. For example, a To date of 10 March gives 11 March 00:00, so an
            ' update at 10 March 18:30 passes the <= test.
            OleDbDA.SelectCommand.Parameters(1).Value = DateAdd(DateInterval.Day, 1, end_date)

            OleDbDA.Fill(DS_AllVideoJunky1.vw_CustomerFines)
        ElseIf rdoLoadAll.Checked = True Then
            ' The all-dates query has no ? markers. GROUP BY over every selected column plays the
            ' same role as DISTINCT in the range query, and HAVING keeps only this customer's
            ' rows.
            SQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.CUST_REF, VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID, VJ_RENTAL_TRANS_FINES.ITEM_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.PAID_DATE, VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_DOB, VJ_CUSTOMERS.ACC_STATUS, VJ_CUSTOMERS.ACC_BAL " & _
                  " FROM ((VJ_RENTAL_TRANS_FINES LEFT JOIN VJ_RENTAL_TRANS_HEADER ON VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID = VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID) INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF = VJ_CUSTOMERS.CUST_REF) LEFT JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                  " GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.CUST_REF, VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID, VJ_RENTAL_TRANS_FINES.ITEM_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.PAID_DATE, VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_DOB, VJ_CUSTOMERS.ACC_STATUS, VJ_CUSTOMERS.ACC_BAL " & _
                  " HAVING ( VJ_RENTAL_TRANS_FINES.CUST_REF = " & CustRef & " ) "
            ' This branch runs through the store-info adapter by replacing its command text,
            ' instead of going through OleDbDA.
            daVJStoreInfo.SelectCommand.CommandText = SQL

            daVJStoreInfo.Fill(DS_AllVideoJunky1.vw_CustomerFines)
        End If

        ' With no rows the user gets an error box, no viewer opens and this form stays open for
        ' another try.
        If DS_AllVideoJunky1.vw_CustomerFines.Rows.Count > 0 Then
            Dim rptFinesByCust As New rpt_Customers_FilnesBySelectedCust
            rptFinesByCust.SetDataSource(DS_AllVideoJunky1)
            ShowReport(rptFinesByCust, False)
        Else
            MessageBox.Show("No fines on this customer!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds the rented-items report. Besides store details it also loads this customer's own row
    ''' into VJ_CUSTOMERS, so the report has customer details even though the item query returns
    ''' only CUST_REF.
    ''' </summary>
    Private Sub Report_ItemsRentedByCust()
        Dim SQL As String
        Dim daVJStoreInfo As OleDb.OleDbDataAdapter

        DS_AllVideoJunky1.VJ_CUSTOMERS.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_ITEMS_RENTED_BY_CUST.Clear()

        'Get Store Information
        SQL = "SELECT * FROM VJ_STORE_INFO"

        daVJStoreInfo = New OleDb.OleDbDataAdapter(SQL, VJDBConn)
        daVJStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        SQL = "SELECT * FROM VJ_CUSTOMERS WHERE CUST_REF = " & CustRef
        daVJStoreInfo.SelectCommand.CommandText = SQL
        daVJStoreInfo.Fill(DS_AllVideoJunky1.VJ_CUSTOMERS)

        ' Here the date range applies to the rental date in the transaction header.
        If rdoSpecPeriod.Checked = True Then
            SQL = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.LATE_FEE, " & _
                "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, " & _
                "VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_HEADER.CUST_REF " & _
                " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN " & _
                "(VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON " & _
                "VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON " & _
                "VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                " WHERE ( VJ_RENTAL_TRANS_HEADER.CUST_REF = " & CustRef & " ) And " & _
                "(VJ_RENTAL_TRANS_HEADER.RENTED_DTE >= ?) And (VJ_RENTAL_TRANS_HEADER.RENTED_DTE <= ?) "
            OleDbDA.SelectCommand.CommandText = SQL

            OleDbDA.SelectCommand.Parameters(0).OleDbType = OleDb.OleDbType.VarWChar
            OleDbDA.SelectCommand.Parameters(1).OleDbType = OleDb.OleDbType.VarWChar

            Dim start_date As Date = dtpFromDate.Value.Date
            Dim end_date As Date = dtpToDate.Value.Date

            OleDbDA.SelectCommand.Parameters(0).Value = start_date
            ' This works the same way as in the fines report: one day is added to the end date, so
            ' rentals made at any time on the last chosen day are included.
            OleDbDA.SelectCommand.Parameters(1).Value = DateAdd(DateInterval.Day, 1, end_date)

            OleDbDA.Fill(DS_AllVideoJunky1.vw_ITEMS_RENTED_BY_CUST)
        ElseIf rdoLoadAll.Checked = True Then
            SQL = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.LATE_FEE, " & _
                "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, " & _
                "VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_HEADER.CUST_REF " & _
                " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN " & _
                "(VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON " & _
                "VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON " & _
                "VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                " WHERE ( VJ_RENTAL_TRANS_HEADER.CUST_REF = " & CustRef & " )"
            OleDbDA.SelectCommand.CommandText = SQL

            OleDbDA.Fill(DS_AllVideoJunky1.vw_ITEMS_RENTED_BY_CUST)
        End If


        ' As with fines, an empty result shows a message and leaves this form open.
        If DS_AllVideoJunky1.vw_ITEMS_RENTED_BY_CUST.Rows.Count > 0 Then
            Dim rptItemsRentedByCust As New rpt_Customers_RentedItemsBySelectedCust
            rptItemsRentedByCust.SetDataSource(DS_AllVideoJunky1)
            ShowReport(rptItemsRentedByCust, False)
        Else
            MessageBox.Show("This customer has not rented any items!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Sends the request to the builder for ReportType. Any other value falls through without doing
    ''' anything. Exceptions from a builder, such as database errors, are caught here and reported
    ''' with the "Running Report" context.
    ''' </summary>
    Private Sub RunReport()
        WaitCursor()

        Try

            Select Case ReportType
                Case "All Fines By Selected Customer"
                    Report_AllFinesByCust()
                Case "Items Rented By Customer"
                    Report_ItemsRentedByCust()

            End Select

        Catch exMain As Exception
            AppErrors(exMain.Message, exMain.Source.ToString, "Running Report", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up a new viewer form with the report at zoom level 1, shows the current page number in
    ''' its label, and sets the group tree and its toggle button to match ShowGroupTree.
    ''' </summary>
    Private Sub ShowReport(ByRef Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal ShowGroupTree As Boolean)
        Dim MyReport As frmReportViewer

        Try
            MyReport = New frmReportViewer
            With MyReport
                .crvDisplay.ReportSource = Report
                .crvDisplay.Zoom(1)
                .lblPageNumber.Text = "Page " & .crvDisplay.GetCurrentPageNumber()
                .cmdTreeView.Checked = ShowGroupTree
                .crvDisplay.DisplayGroupTree = ShowGroupTree
                ' This form is closed before the viewer is shown modally, so the parameters window
                ' does not stay behind the viewer.
                Me.Close()
                .ShowDialog()
            End With
        Catch exMain As Exception
            AppErrors(exMain.Message, exMain.Source.ToString, "Loading Report Viewer", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' There are two Close buttons and two Run buttons, each pair doing the same thing. They are
    ''' likely on different parts of the form.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Me.Close()
    End Sub

    Private Sub cmdRunReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRunReport.Click
        RunReport()
    End Sub

    Private Sub cmdRunReport2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunReport2.Click
        RunReport()
    End Sub

    ''' <summary>
    ''' The date pickers are enabled only while the date-range option is chosen. The builders read
    ''' the pickers only in their date-range branch, so disabled pickers have no effect on an
    ''' all-dates run.
    ''' </summary>
    Private Sub rdoLoadAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLoadAll.CheckedChanged
        If rdoLoadAll.Checked = True Then
            dtpFromDate.Enabled = False
            dtpToDate.Enabled = False
        Else
            dtpFromDate.Enabled = True
            dtpToDate.Enabled = True
        End If
    End Sub

End Class
