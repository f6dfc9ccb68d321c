' Draws the printed receipt for one rental transaction and drives two blinking warning labels on
' the rentout form. The PrintPage handler opens its own Jet connection and reads three sets of
' data: the store details, the transaction header for RentalTransId and the rented items on it. It
' lays all of this out from the top down, starting from a start point and width read from a label
' settings file, and places each block relative to the block above it. RentalTransId must hold a
' numeric transaction id before printing starts. Each timer handler toggles a label between red
' and transparent on every tick while its condition holds, and switches its own timer off once the
' condition clears.
Imports System.Data.OleDb

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

#Region "Receipt Printing"

    ''' <summary>
    ''' Draws the whole receipt in one call and never sets HasMorePages, so each print job yields
    ''' one page. The inner Try reports errors through AppErrors and disposes the drawing objects.
    ''' The outer Try only closes the connection. Both Finally blocks also run on each Exit Sub.
    ''' </summary>
    Private Sub printDoc_Receipt_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Receipt.PrintPage
        Dim myConn As New OleDbConnection
        Try
            Dim Store_Name, Store_Address, cell, email_, Contact_Person, tel As String
            Dim Invoice_Date As Date
            Dim Invoice_No As String
            Dim myFont, fntCst, CstName, headFont As Font
            Dim ItemY, YTo, PageWidth As Integer
            Dim rect_headerName As RectangleF
            Dim rect_headerAddress As System.Drawing.RectangleF
            Dim rect_headerContact As System.Drawing.RectangleF
            Dim rect_headerTel As System.Drawing.RectangleF
            Dim rect_headerEmail As System.Drawing.RectangleF
            Dim rect_headerBorder As System.Drawing.Pen
            Dim rect_headerCustomerDate As System.Drawing.RectangleF
            Dim rect_headerINVNO As RectangleF
            Dim i, row_y, L As Integer

            Dim rect_RentalItems_Rentl As RectangleF
            Dim StringFormat_, StringFormat_left, StringFormat_name As System.Drawing.StringFormat
            Dim borderW As System.Drawing.Pen

            Dim rectPrintingDate As System.Drawing.RectangleF

            Dim rect_subtotal, rect_stocktake As RectangleF
            Dim rect_subTotalAmount, rect_stocktakeQty As RectangleF
            Dim rect_tax, rect_taxamount As RectangleF

            Dim CmpSettings As clsConfigSettingClass

            Dim ODAstoreDets As OleDbDataAdapter
            Dim DSstoreDets As DataSet
            Dim strsql As String

            Try
                ' The layout values Rpt_Width, Rpt_StartX and Rpt_StartY, and the disclaimer
                ' settings, are read from this settings file in the application's startup folder.
                CmpSettings = New clsConfigSettingClass
                CmpSettings.DocumentName = (System.Windows.Forms.Application.StartupPath + "\Video_Junky_LabelSettings.config")

                headFont = New Font("Trebuchet MS", 16, FontStyle.Bold)
                fntCst = New Font("Trebuchet MS", 8, FontStyle.Bold)

                myFont = New Font("Trebuchet MS", 10, FontStyle.Bold)
                CstName = New Font("Trebuchet MS", 7, FontStyle.Regular)


                With printDoc_Receipt.DefaultPageSettings
                    YTo = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                    PageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                    L = .Margins.Left : ItemY = .Margins.Top
                    .Margins.Bottom = 900
                End With
                With printDoc_Receipt.DefaultPageSettings
                    If .Landscape Then
                        Dim temp As Integer
                        temp = YTo
                        YTo = PageWidth
                        PageWidth = temp
                    End If
                End With

                ' The connection string takes GetConSet entries 10 and 3 as the database file and
                ' its password. The outer Finally closes the connection on every exit path.
                myConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & _
                ";Jet OLEDB:Database Password=" & GetConSet(3) & ";"
                myConn.Open()

                strsql = "SELECT * FROM VJ_STORE_INFO"
                ODAstoreDets = New OleDbDataAdapter(strsql, myConn)
                DSstoreDets = New DataSet
                ODAstoreDets.Fill(DSstoreDets)
                ' Only the first store row is used below. This return leaves e.Cancel unset,
                ' unlike the missing-transaction case that follows.
                If DSstoreDets.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("Your store's details are missing. Please insert your store's information.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                strsql = "SELECT * FROM VJ_RENTAL_TRANS_HEADER WHERE RENTL_TRANS_ID = ?"
                Dim ODAInvo As New OleDbDataAdapter(strsql, myConn)
                ' The id is passed as a positional parameter, because Jet matches ? markers by
                ' order, not by name. CInt throws if RentalTransId is not numeric, and that lands
                ' in the Catch.
                ODAInvo.SelectCommand.Parameters.AddWithValue("?", CInt(RentalTransId))
                Dim DSInvo As New DataSet

                ODAInvo.Fill(DSInvo)

                ' Setting e.Cancel stops the print job, so no empty page is produced for a missing
                ' transaction.
                If DSInvo.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("The transaction does not exist.", "Video Junky - Printing Receipt", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                End If
                'CLIENT GETTING ITEMS...
                strsql = "SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_ITEMS.TITLE, " & _
                         "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, " & _
                         "VJ_RENTAL_TRANS_ITEMS.RETURN_DTE " & _
                         "FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS " & _
                         "ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID" & _
                         " WHERE (VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID = ? )"

                Dim ODAgetEM As New OleDbDataAdapter(strsql, myConn)
                ODAgetEM.SelectCommand.Parameters.AddWithValue("?", CInt(RentalTransId))
                Dim dsEm As New DataSet

                ODAgetEM.Fill(dsEm)
                ' This is only a warning: printing continues, the item loop draws no rows, and the
                ' totals follow straight under the column headings.
                If dsEm.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("No rentals exist on this transaction.", "Video Junky - Printing Receipt", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                'Store Values
                Store_Name = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("STORE_NAME"))
                Store_Address = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("ADDRESS"))
                Contact_Person = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("CONTCT_PSN"))
                cell = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("CELL_TEL"))
                tel = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("OFFICE_TEL"))
                email_ = NullHelper(DSstoreDets.Tables(0).Rows(0).Item("EMAIL"))
                'Invoice Details
                Invoice_Date = DSInvo.Tables(0).Rows(0).Item("RENTED_DTE")
                Invoice_No = RentalTransId

                'displays the totals in text format
                Dim subTotal As String = FormatCurrency(DSInvo.Tables(0).Rows(0).Item("TOTAL_AMOUNT") - DSInvo.Tables(0).Rows(0).Item("TAX_AMT"), 2)
                Dim totalToFinance As String = FormatCurrency(DSInvo.Tables(0).Rows(0).Item("TOTAL_AMOUNT"), 2)
                ' Tax rate in whole percent, taken as a share of the subtotal: subtotal 100 and
                ' tax 15 give 15 %. A zero subtotal prints 0 %.
                Dim taxBase As Double = CDbl(DSInvo.Tables(0).Rows(0).Item("TOTAL_AMOUNT")) - CDbl(DSInvo.Tables(0).Rows(0).Item("TAX_AMT"))
                Dim stockTakeQty As String = CStr(IIf(taxBase = 0, 0, Math.Round((CDbl(DSInvo.Tables(0).Rows(0).Item("TAX_AMT")) / taxBase) * 100, 0)))

                ' PaperWidth is the usable width in page units. Every rule line runs from StartX
                ' to 20 units short of StartX + PaperWidth.
                Dim PaperWidth As Integer = CInt(CmpSettings.MyGet("Rpt_Width"))

                'rectangle during printing
                Dim StartX As Integer = CInt(CmpSettings.MyGet("Rpt_StartX"))
                Dim StartYY As Integer = CInt(CmpSettings.MyGet("Rpt_StartY"))

                borderW = New Pen(Color.Black)

                ' borderW draws the solid section rules. This dashed light gray pen is kept for
                ' the separators between item rows.
                rect_headerBorder = New Pen(Color.LightGray, 1)
                rect_headerBorder.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash

                'Priniting the Store's name
                StringFormat_name = New System.Drawing.StringFormat
                StringFormat_name.Alignment = StringAlignment.Center
                ' The vertical layout is chained from StartYY. With StartYY 10, the name sits at
                ' 10 and its rule at 40, then address 50, contact 70, cell 90, tel 110 and e-mail
                ' 130, a rule at 150, date 160, invoice number 185, a rule at 210, column headings
                ' at 215, a rule at 235 and the first item row at 245.
                rect_headerName = New RectangleF(StartX, StartYY, PaperWidth, 50)
                e.Graphics.DrawString(Store_Name, headFont, Brushes.Black, rect_headerName, StringFormat_name)
                e.Graphics.DrawLine(borderW, StartX, rect_headerName.Y + 30, PaperWidth + StartX - 20, rect_headerName.Y + 30)


                'Printing Address, Contact person cell number and tell number
                StringFormat_ = New System.Drawing.StringFormat
                StringFormat_.Alignment = StringAlignment.Center
                rect_headerAddress = New RectangleF(StartX, rect_headerName.Y + 40, PaperWidth, 20)
                rect_headerContact = New RectangleF(StartX, rect_headerAddress.Y + 20, PaperWidth, 20)
                rect_headerCustomerDate = New RectangleF(StartX, rect_headerContact.Y + 20, PaperWidth, 20)
                rect_headerTel = New RectangleF(StartX, rect_headerCustomerDate.Y + 20, PaperWidth, 20)
                rect_headerEmail = New RectangleF(StartX, rect_headerTel.Y + 20, PaperWidth, 20)
                'Print Address
                e.Graphics.DrawString(Store_Address, fntCst, Brushes.DarkGray, rect_headerAddress, StringFormat_)
                ' An empty contact, cell, tel or e-mail value leaves its slot blank instead of
                ' moving later lines up, because every rectangle was already placed above.
                If Contact_Person <> "" Then
                    e.Graphics.DrawString("Contact Person: " + Contact_Person, fntCst, Brushes.DarkGray, rect_headerContact, StringFormat_)
                End If

                If cell <> "" Then
                    e.Graphics.DrawString("Cell: " + cell, fntCst, Brushes.DarkGray, rect_headerCustomerDate, StringFormat_)
                End If

                If tel <> "" Then
                    e.Graphics.DrawString("Tel: " + tel, fntCst, Brushes.DarkGray, rect_headerTel, StringFormat_)
                End If
                If email_ <> "" Then
                    e.Graphics.DrawString("e-mail: " + email_, fntCst, Brushes.DarkGray, rect_headerEmail, StringFormat_)
                End If
                e.Graphics.DrawLine(borderW, StartX, rect_headerEmail.Y + 20, PaperWidth + StartX - 20, rect_headerEmail.Y + 20)

                '''Printing Dates and Reciept No
                rectPrintingDate = New RectangleF(StartX, rect_headerEmail.Y + 30, PaperWidth, 20)
                'Print Date
                e.Graphics.DrawString("Date: " + CStr(Invoice_Date), myFont, Brushes.Black, rectPrintingDate, StringFormat_)
                'Print Reciept No
                rect_headerINVNO = New RectangleF(StartX, rectPrintingDate.Y + 25, PaperWidth, 20)
                e.Graphics.DrawString("Invoice No#: " + Invoice_No, myFont, Brushes.Black, rect_headerINVNO, StringFormat_)
                e.Graphics.DrawLine(borderW, StartX, rect_headerINVNO.Y + 25, PaperWidth + StartX - 20, rect_headerINVNO.Y + 25)

                StringFormat_left = New System.Drawing.StringFormat
                StringFormat_left.Alignment = StringAlignment.Near

                ' These column X offsets (2, 200, 280, 340) must match the item rows below. The
                ' day count is drawn at 285, five units right of its heading.
                e.Graphics.DrawString("Rental", fntCst, Brushes.Black, StartX + 2, rect_headerINVNO.Y + 30, StringFormat_left)
                e.Graphics.DrawString("Due Date", fntCst, Brushes.Black, StartX + 200, rect_headerINVNO.Y + 30, StringFormat_left)
                e.Graphics.DrawString("Days", fntCst, Brushes.Black, StartX + 280, rect_headerINVNO.Y + 30, StringFormat_left)
                e.Graphics.DrawString("Price", fntCst, Brushes.Black, StartX + 340, rect_headerINVNO.Y + 30, StringFormat_left)

                e.Graphics.DrawLine(borderW, StartX, rect_headerINVNO.Y + 50, PaperWidth + StartX - 20, rect_headerINVNO.Y + 50)

                row_y = CInt(rect_headerINVNO.Y + 60)

                ' Each item takes 30 units of height. The title box is 180 wide and 40 tall, so a
                ' long title wraps inside the first column.
                For i = 0 To dsEm.Tables(0).Rows.Count - 1
                    rect_RentalItems_Rentl = New RectangleF(StartX + 2, row_y, 180, 40)
                    'Desc
                    e.Graphics.DrawString(NullHelper(dsEm.Tables(0).Rows(i).Item("TITLE")), CstName, Brushes.Black, rect_RentalItems_Rentl, StringFormat_left)

                    'Due Date
                    e.Graphics.DrawString(Format(dsEm.Tables(0).Rows(i).Item("RENTL_DUE_DTE"), "dd/MM/yyyy"), CstName, Brushes.Black, StartX + 200, row_y, StringFormat_left)
                    'Days
                    e.Graphics.DrawString(CStr(DateDiff(DateInterval.Day, Invoice_Date, CDate(dsEm.Tables(0).Rows(i).Item("RENTL_DUE_DTE")))), CstName, Brushes.Black, StartX + 285, row_y, StringFormat_left)

                    'price
                    e.Graphics.DrawString(FormatCurrency(dsEm.Tables(0).Rows(i).Item("RENTL_PRICE"), 2), CstName, Brushes.Black, StartX + 340, row_y, StringFormat_left)

                    'insert a line
                    If i < dsEm.Tables(0).Rows.Count - 1 Then
                        e.Graphics.DrawLine(rect_headerBorder, StartX, 30 + row_y, PaperWidth + StartX - 20, 30 + row_y)
                    Else
                        e.Graphics.DrawLine(borderW, StartX, 30 + row_y, PaperWidth + StartX - 20, 30 + row_y)
                    End If
                    row_y = row_y + 30
                Next

                ' The totals stack 25 units apart below the last row: Sub Total at row_y + 15, Tax
                ' at + 40, Total at + 65. The amounts sit 120 units right of their labels, and the
                ' tax percentage sits 140 units right.
                rect_subtotal = New RectangleF(StartX + 200, row_y + 15, 100, 40)
                e.Graphics.DrawString("Sub Total", myFont, Brushes.Black, rect_subtotal, StringFormat_left)
                rect_subTotalAmount = New RectangleF(rect_subtotal.X + 120, rect_subtotal.Y, 80, 40)
                e.Graphics.DrawString(subTotal, myFont, Brushes.Black, rect_subTotalAmount, StringFormat_left)

                'Add tax here
                rect_stocktake = New RectangleF(rect_subtotal.X, rect_subtotal.Y + 25, 100, 40)
                e.Graphics.DrawString("Tax", myFont, Brushes.Black, rect_stocktake, StringFormat_left)
                rect_stocktakeQty = New RectangleF(rect_subtotal.X + 140, rect_subtotal.Y + 25, 80, 40)
                e.Graphics.DrawString(stockTakeQty + " " + "%", myFont, Brushes.Black, rect_stocktakeQty, StringFormat_left)

                'Total
                rect_tax = New RectangleF(rect_stocktake.X, rect_stocktake.Y + 25, 100, 40)
                e.Graphics.DrawString("Total", myFont, Brushes.Black, rect_tax, StringFormat_left)
                rect_taxamount = New RectangleF(rect_tax.X + 120, rect_tax.Y, 100, 40)
                e.Graphics.DrawString(totalToFinance, myFont, Brushes.Black, rect_taxamount, StringFormat_left)
                e.Graphics.DrawLine(borderW, StartX, rect_tax.Y + 30, PaperWidth + StartX - 20, rect_tax.Y + 30)


                'add disclaimer
                If CmpSettings.MyGet("Rpt_ApplyDisclaimer") Then
                    Dim rect_Disclaimer As RectangleF
                    rect_Disclaimer = New RectangleF(StartX + 20, rect_tax.Y + 35, PaperWidth - 40, 100)
                    e.Graphics.DrawString(CmpSettings.MyGet("Rpt_Disclaimer"), CstName, Brushes.DarkGray, rect_Disclaimer, StringFormat_left)

                    ' With the disclaimer, the rule sits at rect_tax.Y + 90 and the footer at
                    ' rect_stocktake.Y + 120, which equals rect_tax.Y + 95. Without it, the footer
                    ' sits at rect_tax.Y + 35.
                    e.Graphics.DrawLine(borderW, StartX, rect_tax.Y + 90, PaperWidth + StartX - 20, rect_tax.Y + 90)

                    Dim rectCreationDate, rect_vpark As RectangleF
                    rectCreationDate = New RectangleF(StartX + 20, rect_stocktake.Y + 120, 150, 20)
                    ' The footer date is the print time taken from Now, not the invoice date shown
                    ' in the header.
                    e.Graphics.DrawString("Date: " + Format(Now(), "dd/MM/yyyy HH:mm"), CstName, Brushes.Black, rectCreationDate, StringFormat_left)

                    rect_vpark = New RectangleF(StartX + PaperWidth - 120, rectCreationDate.Y, 100, 20)
                    e.Graphics.DrawString("Video Junky © 2005", CstName, Brushes.Red, rect_vpark, StringFormat_left)
                Else
                    Dim rectCreationDate, rect_vpark As RectangleF
                    rectCreationDate = New RectangleF(StartX + 20, rect_tax.Y + 35, 150, 20)
                    e.Graphics.DrawString("Date: " + Format(Now(), "dd/MM/yyyy HH:mm"), CstName, Brushes.Black, rectCreationDate, StringFormat_left)

                    rect_vpark = New RectangleF(StartX + PaperWidth - 120, rectCreationDate.Y, 100, 20)
                    e.Graphics.DrawString("Video Junky © 2005", CstName, Brushes.Red, rect_vpark, StringFormat_left)

                End If
            Catch ex As Exception
                ' Any failure in data access or drawing is reported here and the handler ends.
                ' Whatever was already drawn stays on the page.
                AppErrors(ex.Message, ex.Source.ToString, "Printing Receipt", Me.Name.ToString)
            Finally
                ' Each object is checked for Nothing because an exception or early return can
                ' leave later ones uncreated. The array collects them no matter how far drawing
                ' got.
                For Each d As IDisposable In New IDisposable() {headFont, fntCst, myFont, CstName, borderW, rect_headerBorder, StringFormat_, StringFormat_left, StringFormat_name}
                    If d IsNot Nothing Then d.Dispose()
                Next
            End Try

        Finally
            ' Closing here covers the Exit Sub paths as well as errors, since the inner Catch
            ' rethrows nothing.
            myConn.Close()
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Blinks the balance label while its text parses to less than zero. Each tick flips the label
    ''' between red and transparent, using its Enabled flag as the on/off state. Once the balance is
    ''' zero or more, the label is reset to transparent and enabled, and the timer turns itself off.
    ''' Blinking resumes only after timer_Balance is enabled again.
    ''' </summary>
    Private Sub timer_Balance_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Balance.Tick
        If CDbl(lblCurrBalance.Text) < 0 Then
            Dim tmpClr As New Color
            If lblCurrBalance.Enabled = True Then
                ' Red is a shared Color member reached through the BackColor instance, so this is
                ' Color.Red whatever the form's own colour is.
                lblCurrBalance.BackColor = Me.BackColor.Red
                lblCurrBalance.Enabled = False
            Else
                lblCurrBalance.BackColor = Me.BackColor.Transparent
                lblCurrBalance.Enabled = True
            End If
        Else
            Dim tmpClr As New Color
            lblCurrBalance.BackColor = Me.BackColor.Transparent
            lblCurrBalance.Enabled = True
            timer_Balance.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the same blink pattern as the balance label, running while the due-now count parses
    ''' to more than zero. The timer stops itself once the count is zero or less.
    ''' </summary>
    Private Sub timer_RentalsDueNow_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_RentalsDueNow.Tick
        If CInt(lblDueNow.Text) > 0 Then
            Dim tmpClr As New Color
            If lblDueNow.Enabled = True Then
                lblDueNow.BackColor = Me.BackColor.Red
                lblDueNow.Enabled = False
            Else
                lblDueNow.BackColor = Me.BackColor.Transparent
                lblDueNow.Enabled = True
            End If
        Else
            Dim tmpClr As New Color
            lblDueNow.BackColor = Me.BackColor.Transparent
            lblDueNow.Enabled = True
            timer_RentalsDueNow.Enabled = False
        End If
    End Sub
End Class
