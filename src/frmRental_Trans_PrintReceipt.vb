Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Public Class frmRental_Trans_PrintReceipt
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Transaction currently being printed
	Private RentalTransId As String
#End Region


    ''' <summary>
    ''' Styles the form and applies the colour scheme only; nothing in this handler fills the
    ''' transaction list, which is left to LoadAllTransactions or cmdLoadAll_Click.
    ''' </summary>
    Private Sub frmRental_Trans_PrintReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        'Setting colour scheme for the screen
        Call SetColourScheme()

    End Sub

    ''' <summary>
    ''' Closing does nothing, so the form holds no open connection or other state that needs
    ''' releasing here.
    ''' </summary>
    Private Sub frmRental_Trans_PrintReceipt_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    '=======
    'Set Colour Scheme
    '=======
    Friend Sub SetColourScheme()
        ' Settings are read from Video_Junky.config beside the executable, and the toolbar is only
        ' touched when EnableColourScheme holds exactly the text "TRUE".
        Try
            Dim colourScheme As New clsConfigSettingClass
            colourScheme.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If colourScheme.MyGet("EnableColourScheme") = "TRUE" Then
                If colourScheme.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ToolbarColour is parsed as an HTML colour string, such as "#C0C0C0" or a
                    ' named colour; an unparseable value throws and is handled by the Catch below.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(colourScheme.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False

                End If
                ' Repaints only when the scheme is enabled, so the toolbar change shows at once.
                Me.Refresh()
            End If

        Catch ex As Exception
            ' Failures are reported through AppErrors instead of being rethrown, so the form still
            ' loads with its default colours.
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub
    '=====
    'Load All
    '=====
    Friend Sub LoadAllTransactions()
        ' Fills the list with transactions rented within the last 30 days, newest update first;
        ' Date()-30 in the Jet SQL is today's date minus 30 days. The GROUP BY spans every
        ' selected column, including RENTL_STATUS from the left-joined items, so duplicate item
        ' rows collapse, but a transaction whose items have different statuses appears once per
        ' distinct status.
        Call SubMain.WaitCursor()
        Try
            ' The list must be emptied first, because the loop below addresses each new row as
            ' Items(i) and relies on row i of the data landing at list position i.
            lstviewRentalTrans.Items.Clear()
            Dim sSQL As String = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_CUSTOMERS.CUST_REF FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) LEFT JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID GROUP BY VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_CUSTOMERS.CUST_REF HAVING (((VJ_RENTAL_TRANS_HEADER.RENTED_DTE)>= Date()-30)) ORDER BY VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE DESC"
            Dim TransDataAdapter As New OleDb.OleDbDataAdapter(sSQL, VJDBConn)
            Dim TransDataSet As New DataSet
            TransDataAdapter.Fill(TransDataSet)
            If TransDataSet.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To TransDataSet.Tables(0).Rows.Count - 1
                    ' The item text is the transaction ID, which the print handlers later read
                    ' back from the selection into RentalTransId.
                    lstviewRentalTrans.Items.Add(TransDataSet.Tables(0).Rows(i)("RENTL_TRANS_ID"))
                    ' Dates show as two-digit day, month and year, with no time.
                    lstviewRentalTrans.Items(i).SubItems.Add(Format(TransDataSet.Tables(0).Rows(i)("RENTED_DTE"), "dd/MM/yy"))
                    ' Only the name columns pass through NullHelper; the other columns are added
                    ' as they come from the row.
                    lstviewRentalTrans.Items(i).SubItems.Add(NullHelper(TransDataSet.Tables(0).Rows(i)("CUST_NAME")))
                    lstviewRentalTrans.Items(i).SubItems.Add(NullHelper(TransDataSet.Tables(0).Rows(i)("CUST_SURNAME")))
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("PAYMENT_TYPE"))
                    ' FormatCurrency with 2 digits uses the current culture's currency symbol and
                    ' separators.
                    lstviewRentalTrans.Items(i).SubItems.Add(FormatCurrency(TransDataSet.Tables(0).Rows(i)("TAX_AMT"), 2))
                    lstviewRentalTrans.Items(i).SubItems.Add(FormatCurrency(TransDataSet.Tables(0).Rows(i)("TOTAL_AMOUNT"), 2))
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("LAST_UPD_PSN"))
                    lstviewRentalTrans.Items(i).SubItems.Add(Format(TransDataSet.Tables(0).Rows(i)("LAST_UPD_DTE"), "dd/MM/yy HH:mm"))
                    ' CUST_REF ends up as sub-item 9, after the ID text, the rented date, the two
                    ' names, the payment type, the tax, the total, the last updater and the update
                    ' time.
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("CUST_REF"))
                Next
            End If
        Catch ex As Exception
            ' Errors are reported rather than thrown, so the list may be left partly filled.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Open Transactions", Me.Name.ToString)
        Finally
            ' The Finally block restores the cursor even when the query or the formatting fails.
            Call SubMain.RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Builds exactly the same list as LoadAllTransactions, but without the 30-day filter, so every
    ''' transaction is shown; the column order must stay in step with that method.
    ''' </summary>
    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        Call SubMain.WaitCursor()
        Try
            lstviewRentalTrans.Items.Clear()
            ' This is the same query as in LoadAllTransactions, minus the HAVING clause on
            ' RENTED_DTE.
            Dim sSQL As String = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_CUSTOMERS.CUST_REF FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) LEFT JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID GROUP BY VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_CUSTOMERS.CUST_REF ORDER BY VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE DESC"
            Dim TransDataAdapter As New OleDb.OleDbDataAdapter(sSQL, VJDBConn)
            Dim TransDataSet As New DataSet
            TransDataAdapter.Fill(TransDataSet)
            If TransDataSet.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To TransDataSet.Tables(0).Rows.Count - 1
                    lstviewRentalTrans.Items.Add(TransDataSet.Tables(0).Rows(i)("RENTL_TRANS_ID"))
                    lstviewRentalTrans.Items(i).SubItems.Add(Format(TransDataSet.Tables(0).Rows(i)("RENTED_DTE"), "dd/MM/yy"))
                    lstviewRentalTrans.Items(i).SubItems.Add(NullHelper(TransDataSet.Tables(0).Rows(i)("CUST_NAME")))
                    lstviewRentalTrans.Items(i).SubItems.Add(NullHelper(TransDataSet.Tables(0).Rows(i)("CUST_SURNAME")))
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("PAYMENT_TYPE"))
                    lstviewRentalTrans.Items(i).SubItems.Add(FormatCurrency(TransDataSet.Tables(0).Rows(i)("TAX_AMT"), 2))
                    lstviewRentalTrans.Items(i).SubItems.Add(FormatCurrency(TransDataSet.Tables(0).Rows(i)("TOTAL_AMOUNT"), 2))
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("LAST_UPD_PSN"))
                    lstviewRentalTrans.Items(i).SubItems.Add(Format(TransDataSet.Tables(0).Rows(i)("LAST_UPD_DTE"), "dd/MM/yy HH:mm"))
                    lstviewRentalTrans.Items(i).SubItems.Add(TransDataSet.Tables(0).Rows(i)("CUST_REF"))
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Open Transactions", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub

#Region " List View Combo & Command Button Settings "
    ''' <summary>
    ''' Closing the form discards the selected transaction ID along with it.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Preview for the first selected row only. The ID is stored in RentalTransId before the
    ''' preview is built, because the PrintPage handler reads that field, not the list selection.
    ''' </summary>
    Private Sub lstviewRentalTrans_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentalTrans.DoubleClick
        Call SubMain.WaitCursor()
        Try
            If lstviewRentalTrans.SelectedItems.Count > 0 Then
                RentalTransId = lstviewRentalTrans.SelectedItems(0).Text
                Dim printReceipt As New frmPrintPreview
                With printReceipt
                    ' The preview control renders its pages by running printDoc_Receipt's
                    ' PrintPage handler, so the receipt drawn is the one for the RentalTransId set
                    ' above.
                    .PrintPreviewControl1.Document = printDoc_Receipt
                    .PrintPreviewControl1.Refresh()
                    .ShowDialog()
                End With

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Open Transaction Selected", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Works like the double-click preview, but it also hands the same document to the preview
    ''' form's PrintDialog, so printing from there produces the receipt just previewed.
    ''' </summary>
    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click
        Call SubMain.WaitCursor()
        Try
            If lstviewRentalTrans.SelectedItems.Count > 0 Then
                RentalTransId = lstviewRentalTrans.SelectedItems(0).Text
                Dim printReceipt As New frmPrintPreview
                With printReceipt
                    ' This assignment is the only difference from the double-click path.
                    .PrintDialog.Document = printDoc_Receipt
                    .PrintPreviewControl1.Document = printDoc_Receipt
                    .PrintPreviewControl1.Refresh()
                    .ShowDialog()
                End With

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Open Transaction Selected", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Prints one separate job for each selected row, without a preview.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call SubMain.WaitCursor()
        Try
            If lstviewRentalTrans.SelectedItems.Count > 0 Then
                Dim i As Integer
                ' A preview may have left its own print controller on the document; this one prints.
                printDoc_Receipt.PrintController = New Printing.StandardPrintController
                For i = 0 To (lstviewRentalTrans.SelectedItems.Count - 1)
                    ' The field has to be set before each Print call, because Print raises
                    ' PrintPage synchronously and that handler reads the field.
                    RentalTransId = lstviewRentalTrans.SelectedItems(i).Text
                    printDoc_Receipt.Print()
                Next
                ' After the For loop, VB leaves i one past the last index, which equals the number
                ' of selected rows. For example, with 3 rows selected the loop ends with i = 3.
                ' Jobs that PrintPage cancelled are still counted.
                MessageBox.Show(i & " reciept(s) have been printed.", "Video Junky - Printing Receipts", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Open Transaction Selected", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Draws one receipt page for RentalTransId. It opens its own connection, checks for store
    ''' details, the transaction header and its items, then lays everything out relative to
    ''' Rpt_StartX, Rpt_StartY and Rpt_Width from the label settings file. HasMorePages is never
    ''' set, so each job has a single page.
    ''' </summary>
    Private Sub printDoc_Receipt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Receipt.PrintPage
        ' The connection is created outside the Try so that the Finally block can always close it.
        Dim dbConnection As New OleDbConnection
        Try
            Dim sSQL As String
            Dim storeName, address, contactPerson, cell, office, email, subTotal As String
            Dim rentedDte As Date
            Dim fontDefault, FontTitle, FontBold, FontText As Font
            'Get Label Setting Info
            Dim labelSettings As New clsConfigSettingClass
            labelSettings.DocumentName = Application.StartupPath & "\Video_Junky_LabelSettings.config"
            ' The fonts are rebuilt on every page: 16 pt for the store name, 10 pt for titles, 8
            ' pt bold for headings and address lines, and 7 pt for item text.
            fontDefault = New Font("Trebuchet MS", 16, FontStyle.Bold)
            FontBold = New Font("Trebuchet MS", 8, FontStyle.Bold)
            FontTitle = New Font("Trebuchet MS", 10, FontStyle.Bold)
            FontText = New Font("Trebuchet MS", 7, FontStyle.Regular)

            'Print Preview Size
            Dim pageHeight, pageWidth As Integer
            'Margin is setup
            Dim m_Xaxis, m_Yaxis As Integer
            With printDoc_Receipt.DefaultPageSettings
                pageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                pageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                m_Xaxis = .Margins.Left
                m_Yaxis = .Margins.Top
                .Margins.Bottom = 900
            End With

            ' Swap the width & height if the page is landscape.
            If (printDoc_Receipt.DefaultPageSettings.Landscape = True) Then
                Dim temp As Integer = pageHeight
                pageHeight = pageWidth
                pageWidth = temp
            End If

            'Load Store Info
            dbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & ";Jet OLEDB:Database Password=" & GetConSet(3) & ";" 'Start new connection
            ' The connection string comes from the GetConSet values, joined in the unnumbered line
            ' above.
            dbConnection.Open()

            'Grab Header & Footer info
            sSQL = "SELECT * FROM VJ_STORE_INFO"
            Dim storeDataAdapter As New OleDbDataAdapter(sSQL, dbConnection)
            Dim storeDataSet As New DataSet
            storeDataAdapter.Fill(storeDataSet)
            ' With no store row, the handler returns without drawing anything, and e.Cancel is
            ' left unset on this path.
            If storeDataSet.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Your store's details are missing. Please insert your store's information.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Because this exit is inside the Try, the Finally block still closes the
                ' connection.
                Exit Sub
            End If

            'Grab Rental Trans Headers
            sSQL = "SELECT * FROM VJ_RENTAL_TRANS_HEADER WHERE RENTL_TRANS_ID = ?"
            Dim transHeaderAdapter As New OleDbDataAdapter(sSQL, dbConnection)
            ' OleDb binds "?" placeholders by position, not by name. CInt requires the list text
            ' to be numeric; anything else throws and is reported by the Catch.
            transHeaderAdapter.SelectCommand.Parameters.AddWithValue("?", CInt(RentalTransId))
            Dim transHeaderDataSet As New DataSet
            transHeaderAdapter.Fill(transHeaderDataSet)
            ' A missing header means nothing can be printed, so the job is cancelled instead of
            ' leaving an empty page.
            If transHeaderDataSet.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("The transaction does not exist.", "Video Junky - Printing Receipt", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Cancel stops the print job once this handler returns.
                e.Cancel = True
                Exit Sub
            End If

            'Grab Rental Trans Items
            sSQL = "SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID WHERE (VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID = ? )"
            Dim transItemsAdapter As New OleDbDataAdapter(sSQL, dbConnection)
            ' Each adapter has its own parameter collection, so the ID has to be added again here.
            transItemsAdapter.SelectCommand.Parameters.AddWithValue("?", CInt(RentalTransId))
            Dim transItemsDataSet As New DataSet
            transItemsAdapter.Fill(transItemsDataSet)
            ' An empty item list only produces a warning; the receipt is still drawn, with
            ' headings and totals but no item rows.
            If transItemsDataSet.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No rentals exist on this transaction.", "Video Junky - Printing Receipt", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            'Get Store Info
            storeName = NullHelper(storeDataSet.Tables(0).Rows(0)("STORE_NAME"))
            ' Only the first VJ_STORE_INFO row is used, and NullHelper is applied to each field.
            address = NullHelper(storeDataSet.Tables(0).Rows(0)("ADDRESS"))
            contactPerson = NullHelper(storeDataSet.Tables(0).Rows(0)("CONTCT_PSN"))
            cell = NullHelper(storeDataSet.Tables(0).Rows(0)("CELL_TEL"))
            office = NullHelper(storeDataSet.Tables(0).Rows(0)("OFFICE_TEL"))
            email = NullHelper(storeDataSet.Tables(0).Rows(0)("EMAIL"))


            'Get Rental Trans Info
            rentedDte = transHeaderDataSet.Tables(0).Rows(0)("RENTED_DTE")
            ' The invoice number printed is the transaction ID itself.
            Dim invoiceNo As String = RentalTransId
            ' Subtotal is the total minus the tax, formatted as a currency string. For example, a
            ' total of 114.00 and tax of 14.00 give 100.00.
            subTotal = FormatCurrency(transHeaderDataSet.Tables(0).Rows(0)("TOTAL_AMOUNT") - transHeaderDataSet.Tables(0).Rows(0)("TAX_AMT"), 2)
            Dim totalAmount As String = FormatCurrency(transHeaderDataSet.Tables(0).Rows(0)("TOTAL_AMOUNT"), 2)
            ' The tax as a share of the subtotal. Both operands are currency strings that Option
            ' Strict Off converts back to numbers. Example: total 114.00 and subtotal 100.00 give
            ' 14. A zero subtotal gives 0.
            Dim percent As String = IIf(CDbl(subTotal) = 0, 0, Math.Round((totalAmount - subTotal) / subTotal * 100, 0))

            'Set the tab
            Dim rptWidth As Integer = labelSettings.MyGet("Rpt_Width")
            ' The label settings values are text that Option Strict Off converts to Integer; a
            ' missing or non-numeric value throws and is reported by the Catch.
            Dim startX As Integer = labelSettings.MyGet("Rpt_StartX")
            Dim startY As Integer = labelSettings.MyGet("Rpt_StartY")
            ' Solid pens draw the section rules and the rule under the last item; the light grey
            ' dashed pen separates item rows.
            Dim textLine As New Pen(Color.Black)
            Dim dashLine As New Pen(Color.LightGray, 1)
            dashLine.DashStyle = Drawing2D.DashStyle.Dash

            'Set the Top Header Info
            'Name
            Dim headerFormat As New StringFormat
            headerFormat.Alignment = StringAlignment.Center
            ' The store name is centred across rptWidth in a 50-unit-high box at the configured
            ' start point.
            Dim nameRect As New RectangleF(startX, startY, rptWidth, 50)
            e.Graphics.DrawString(storeName, fontDefault, Brushes.Black, nameRect, headerFormat)

            'Line
            e.Graphics.DrawLine(textLine, startX, nameRect.Y + 30, rptWidth + startX - 20, nameRect.Y + 30)
            Dim addressFormat As New StringFormat
            addressFormat.Alignment = StringAlignment.Center
            'Address
            Dim addressRect As New RectangleF(startX, nameRect.Y + 40, rptWidth, 20)
            ' The contact lines are stacked 20 units apart. With startY = 10, the address is at
            ' 50, the contact person at 70, the cell number at 90, the office number at 110, the
            ' e-mail at 130, and the rule at 150.
            Dim contactPersonRect As New RectangleF(startX, addressRect.Y + 20, rptWidth, 20)
            Dim cellRect As New RectangleF(startX, contactPersonRect.Y + 20, rptWidth, 20)
            Dim officeRect As New RectangleF(startX, cellRect.Y + 20, rptWidth, 20)
            Dim emailRect As New RectangleF(startX, officeRect.Y + 20, rptWidth, 20)
            e.Graphics.DrawString(address, FontBold, Brushes.DarkGray, addressRect, addressFormat)
            ' Empty fields are skipped, but their rectangles stay reserved, so a blank gap is left
            ' rather than the lines moving up.
            If contactPerson <> "" Then
                e.Graphics.DrawString("Contact Person: " & contactPerson, FontBold, Brushes.DarkGray, contactPersonRect, addressFormat)
            End If
            If cell <> "" Then
                e.Graphics.DrawString("Cell: " & cell, FontBold, Brushes.DarkGray, cellRect, addressFormat)
            End If
            If office <> "" Then
                e.Graphics.DrawString("Tel: " & office, FontBold, Brushes.DarkGray, officeRect, addressFormat)
            End If
            If email <> "" Then
                e.Graphics.DrawString("e-mail: " & email, FontBold, Brushes.DarkGray, emailRect, addressFormat)
            End If

            ' This rule sits 20 units below the e-mail line, whether or not the e-mail was drawn.
            e.Graphics.DrawLine(textLine, startX, emailRect.Y + 20, rptWidth + startX - 20, emailRect.Y + 20)

            'SET THE HEADER
            'Written Date and Time
            Dim writtenDteRect As New RectangleF(startX, emailRect.Y + 30, rptWidth, 20)
            ' rentedDte is joined to text through VB's default date-to-string conversion, so it
            ' follows the current culture and includes the time when one is stored.
            e.Graphics.DrawString("Date: " & rentedDte, FontTitle, Brushes.Black, writtenDteRect, addressFormat)

            ' The invoice line sits 25 units below the date line, and the following rule another
            ' 25 units below that.
            Dim invoiceRect As New RectangleF(startX, writtenDteRect.Y + 25, rptWidth, 20)
            e.Graphics.DrawString("Invoice No#: " & invoiceNo, FontTitle, Brushes.Black, invoiceRect, addressFormat)
            'Line
            e.Graphics.DrawLine(textLine, startX, invoiceRect.Y + 25, rptWidth + startX - 20, invoiceRect.Y + 25)

            Dim rentalFormat As New StringFormat
            rentalFormat.Alignment = StringAlignment.Near
            ' The column headings sit at fixed offsets of 2, 200, 280 and 340 from startX. The
            ' item rows below use the same offsets, except Days, which is drawn at 285.
            e.Graphics.DrawString("Rental", FontBold, Brushes.Black, startX + 2, invoiceRect.Y + 30, rentalFormat)
            e.Graphics.DrawString("Due Date", FontBold, Brushes.Black, startX + 200, invoiceRect.Y + 30, rentalFormat)
            e.Graphics.DrawString("Days", FontBold, Brushes.Black, startX + 280, invoiceRect.Y + 30, rentalFormat)
            e.Graphics.DrawString("Price", FontBold, Brushes.Black, startX + 340, invoiceRect.Y + 30, rentalFormat)

            e.Graphics.DrawLine(textLine, startX, invoiceRect.Y + 50, rptWidth + startX - 20, invoiceRect.Y + 50)
            Dim i, priceStart As Integer
            ' Item rows start 60 units below the invoice line and advance 30 units each. For
            ' example, with the invoice at 185, the rows fall at 245, 275, 305.
            priceStart = invoiceRect.Y + 60
            For i = 0 To transItemsDataSet.Tables(0).Rows.Count - 1
                'Rental Transaction Items
                Dim rentalTitleRect As New RectangleF(startX + 2, priceStart, 180, 40)
                e.Graphics.DrawString(NullHelper(transItemsDataSet.Tables(0).Rows(i)("TITLE")), FontText, Brushes.Black, rentalTitleRect, rentalFormat)
                e.Graphics.DrawString(Format(transItemsDataSet.Tables(0).Rows(i)("RENTL_DUE_DTE"), "dd/MM/yyyy"), FontText, Brushes.Black, startX + 200, priceStart, rentalFormat)
                ' Days counts the day boundaries between the rented date and the due date, so a
                ' rental made late one evening and due the next morning shows 1.
                e.Graphics.DrawString(DateDiff(DateInterval.Day, rentedDte, CDate(transItemsDataSet.Tables(0).Rows(i)("RENTL_DUE_DTE"))), FontText, Brushes.Black, startX + 285, priceStart, rentalFormat)
                e.Graphics.DrawString(FormatCurrency(transItemsDataSet.Tables(0).Rows(i)("RENTL_PRICE"), 2), FontText, Brushes.Black, startX + 340, priceStart, rentalFormat)
                ' A dashed rule goes under every row except the last, which gets a solid rule
                ' closing the table.
                If i < transItemsDataSet.Tables(0).Rows.Count - 1 Then
                    e.Graphics.DrawLine(dashLine, startX, 30 + priceStart, rptWidth + startX - 20, 30 + priceStart)
                Else
                    e.Graphics.DrawLine(textLine, startX, 30 + priceStart, rptWidth + startX - 20, 30 + priceStart)
                End If

                'Increment
                priceStart += 30
            Next

            ' priceStart has already moved past the last row, so the totals block starts 15 units
            ' below where another row would go. Labels sit at offset 200, and the amounts sit 120
            ' further right.
            Dim subtotalRect As RectangleF = New RectangleF(startX + 200, priceStart + 15, 100, 40)
            e.Graphics.DrawString("Sub Total", FontTitle, Brushes.Black, subtotalRect, rentalFormat)
            Dim subtotalAmountRect As New RectangleF(subtotalRect.X + 120, subtotalRect.Y, 80, 40)
            e.Graphics.DrawString(subTotal, FontTitle, Brushes.Black, subtotalAmountRect, rentalFormat)
            Dim taxRect As New RectangleF(subtotalRect.X, subtotalRect.Y + 25, 100, 40)
            e.Graphics.DrawString("Tax", FontTitle, Brushes.Black, taxRect, rentalFormat)
            ' The Tax line shows the percentage worked out above, not the tax amount, and is
            ' placed 140 right of its label.
            Dim taxAmountRect As New RectangleF(subtotalRect.X + 140, subtotalRect.Y + 25, 80, 40)
            e.Graphics.DrawString(percent & " %", FontTitle, Brushes.Black, taxAmountRect, rentalFormat)
            Dim totalRect As New RectangleF(taxRect.X, taxRect.Y + 25, 100, 40)
            e.Graphics.DrawString("Total", FontTitle, Brushes.Black, totalRect, rentalFormat)
            Dim totalAmountRect As New RectangleF(totalRect.X + 120, totalRect.Y, 100, 40)
            e.Graphics.DrawString(totalAmount, FontTitle, Brushes.Black, totalAmountRect, rentalFormat)
            ' This rule falls 30 units under the Total line, and both footer layouts are measured
            ' from the Total line.
            e.Graphics.DrawLine(textLine, startX, totalRect.Y + 30, rptWidth + startX - 20, totalRect.Y + 30)
            ' The setting text is converted to Boolean; "True" or "False" work, and any other text
            ' throws into the Catch.
            If labelSettings.MyGet("Rpt_ApplyDisclaimer") Then
                'Disclaimer
                Dim disclaimerRect As New RectangleF(startX + 20, totalRect.Y + 35, rptWidth - 40, 100)
                e.Graphics.DrawString(labelSettings.MyGet("Rpt_Disclaimer"), FontText, Brushes.DarkGray, disclaimerRect, rentalFormat)
                e.Graphics.DrawLine(textLine, startX, totalRect.Y + 90, rptWidth + startX - 20, totalRect.Y + 90)
                'Date Footer
                Dim printedRect As New RectangleF(startX + 20, taxRect.Y + 120, 150, 20)
                e.Graphics.DrawString("Date: " & Format(Now(), "dd/MM/yyyy HH:mm"), FontText, Brushes.Black, printedRect, rentalFormat)

                ' The right-hand footer text starts 120 units in from the right end of the report
                ' width.
                Dim copyrightRect As New RectangleF(rptWidth + startX - 120, printedRect.Y, 100, 20)
                e.Graphics.DrawString("Video Junky © 2005", FontText, Brushes.Red, copyrightRect, rentalFormat)
            Else
                'Date Footer
                Dim printedRect As New RectangleF(startX + 20, totalRect.Y + 35, 150, 20)
                e.Graphics.DrawString("Date: " & Format(Now(), "dd/MM/yyyy HH:mm"), FontText, Brushes.Black, printedRect, rentalFormat)

                Dim copyrightRect As New RectangleF(rptWidth + startX - 120, printedRect.Y, 100, 20)
                e.Graphics.DrawString("Video Junky © 2005", FontText, Brushes.Red, copyrightRect, rentalFormat)
            End If


        Catch ex As Exception
            ' Whatever was drawn before the error stays on the page, and the job is not cancelled.
            AppErrors(ex.Message, ex.Source.ToString, "Printing Receipt", Me.Name.ToString)
        Finally
            ' This runs on every exit path, including the early Exit Sub statements, so each page
            ' closes the connection it opened.
            dbConnection.Close()
        End Try


    End Sub
End Class
