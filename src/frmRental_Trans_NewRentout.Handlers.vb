' Event handlers for a rental checkout form that format tender and price entry, switch the payment
' type, open related customer forms as MDI children and print a paged list of the customer's
' fines. The handlers share the form-level state PaymentType, LineNo, tempval and FinesRow. Price
' editing depends on order: selecting a row sets LineNo, and tbxPrice_TextChanged then writes the
' price and line total back to that row before calling CalcTotals. Choosing cash or contract can
' rebuild the rental list by passing each tag through AddItem again, so prices are fetched afresh.
' Printing keeps FinesRow between PrintPage calls so that each page carries on from where the last
' one stopped.
Option Explicit On

Imports Video_Junky_2006
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form


    Private Sub tbxTender_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTender.Validating
        ' Numeric, non-empty text is rewritten as currency with two decimals, and empty text is
        ' left as it is, so the field may stay blank.
        If IsNumeric(tbxTender.Text) And tbxTender.Text <> "" Then
            tbxTender.Text = FormatCurrency(CDbl(tbxTender.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        ElseIf Not IsNumeric(tbxTender.Text) And tbxTender.Text <> "" Then
            tbxTender.Focus()
            BallonError("", "Invalid amount", tbxTender)
        End If
    End Sub

    Private Sub tbxTender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.Enter
        ' Clearing the box on entry lets the cashier type a fresh amount, which the Validating
        ' handler then formats again.
        tbxTender.Text = ""
    End Sub

    Private Sub cmdFindnAdd_Click() Handles cmdFindnAdd.Click
        ' The raw tag text goes to AddItem. The box is then cleared and refocused so the next tag
        ' can be entered straight away.
        AddItem(tbxTagNo.Text)
        tbxTagNo.Text = "" : tbxTagNo.Focus()
    End Sub

    Private Sub cmdProcess_Click() Handles cmdProcess.Click
        ' Save takes no arguments, so everything it uses comes from the form's own state.
        Save()
    End Sub

    Private Sub cmdPayContract_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPayContract.Click
        Try
            ' The payment form is opened as a child of MainForm, with CustRef passed as a string.
            Dim oForm As New frmContractPayment
            With oForm
                .MdiParent = MainForm
                .GetCustDetails(CStr(CustRef))
                .Show()
            End With
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Loading Contract Payment Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdViewFines_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewFines.Click
        Try
            ' The report form gets the customer's details copied from this form's labels and photo
            ' instead of loading them itself. The ReportType text picks the report.
            Dim oForm As New frmReportManager_CustParameters
            With oForm
                .MdiParent = MainForm
                .ReportType = "All Fines By Selected Customer"
                .lblName.Text = lblName.Text : .lblSurname.Text = lblSurname.Text
                .lblIDNumber.Text = lblIDNumber.Text : .lblCellNumber.Text = lblCellNumber.Text
                .lblAddress.Text = lblAddress.Text
                .CustRef = CustRef
                .picCustPhoto.Image = picCustPhoto.Image
                .Show()
            End With
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Loading Customer Fines Report", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub

    Private Sub cmdEditCust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditCust.Click
        Try
            ' Contract plans and customer types are loaded before GetCustomerDetails is called, in
            ' that order. Any exception is caught and nothing is reported.
            Dim oForm As New frmCustomerEdit
            With oForm
                .LoadContractPlans()
                .LoadCustomerTypes()
                .MdiParent = MainForm
                .GetCustomerDetails(CustRef)
                .CustRef = CustRef
                .Show()
            End With
        Catch myerror As Exception

        End Try
    End Sub

    Private Sub cmdViewAuthRenters_Click() Handles cmdViewAuthRenters.Click
        ' The width toggles between 856 and 960 while the height stays at 512, and the button
        ' image switches to match. A form at 856 widens to 960 on the first click and narrows back
        ' on the next.
        If Me.Size.Width < 960 Then
            Me.Size = New System.Drawing.Size(960, 512)
            Me.cmdViewAuthRenters.NormalImage = Me.ImgCloseAuthRenters.Image
        Else
            Me.Size = New System.Drawing.Size(856, 512)
            Me.cmdViewAuthRenters.NormalImage = Me.ImgViewAuthRenters.Image
        End If
    End Sub

    Private Sub cmdPayFines_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPayFines.Click
        Try
            Dim oForm As New frmCustomer_PayFines
            With oForm
                .MdiParent = MainForm
                .CustRef = CStr(CustRef)
                .LoadCustDetails(.CustRef)
                ' The contract check reads lblContractCust on the fines form after
                ' LoadCustDetails. For "YES" the form is disposed before it is shown and the
                ' handler exits, so LoadFines and Calculate never run.
                If .lblContractCust.Text = "YES" Then MessageBox.Show("This customer is a contract customer. This function does not apply for contract customers.", "DravaRio: Fine Payment", MessageBoxButtons.OK, MessageBoxIcon.Error) : .Dispose() : Exit Sub
                .LoadFines(.CustRef)
                .Calculate()
                .lblName.Text = Me.lblName.Text : .lblSurname.Text = Me.lblSurname.Text
                .Show()
            End With
        Catch myerror As Exception

        End Try
    End Sub

    Private Sub rdoCash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCash.CheckedChanged
        Dim i As Integer
        Try
            ' These lines run on every CheckedChanged, including when this button is being
            ' unchecked. Only the reload below is guarded by Checked.
            PaymentType = "Cash"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
            ' Cash shows the tender group and hides the new-balance field.
            Me.lblNewBal.Visible = False : tbxNewBal.Visible = False
            grpTender.Visible = True

            ' reload rental items with different prices because rental prices differ from contract payment to cash payment
            If rdoCash.Checked = True Then
                If lstviewRentals.Items.Count > 0 Then
                    ' Answering No keeps the rows and their old prices even though the payment
                    ' type has changed.
                    Dim msgresult As DialogResult = MessageBox.Show("Rental items are already added, the prices might differ." & vbCrLf & _
                                                                    "Would you like to reload these items?", "DravaRio: New Rental Transaction", _
                                                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If msgresult = Windows.Forms.DialogResult.Yes Then
                        ' The tags in SubItems(1) are copied to a temporary ListView before the
                        ' list is cleared, because clearing would lose them. Each tag is then
                        ' passed to AddItem again, in the same order, so prices are looked up for
                        ' the new type. For example, three rows lead to three AddItem calls.
                        Dim tempListView As New ListView
                        For i = 0 To lstviewRentals.Items.Count - 1
                            tempListView.Items.Add(lstviewRentals.Items(i).SubItems(1).Text)
                        Next
                        lstviewRentals.Items.Clear()

                        ' loading prices
                        For i = 0 To tempListView.Items.Count - 1
                            AddItem(tempListView.Items(i).Text)
                        Next
                        tempListView.Dispose()
                    End If
                End If


            End If
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub rdoContract_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoContract.CheckedChanged
        Dim i As Integer
        Try
            ' This mirrors the cash handler, but contract shows the new-balance field and hides
            ' the tender group.
            PaymentType = "Contract"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
            Me.lblNewBal.Visible = True : tbxNewBal.Visible = True
            grpTender.Visible = False

            ' reload rental items with different prices because rental prices differ from contract payment to cash payment
            If rdoContract.Checked = True Then
                If lstviewRentals.Items.Count > 0 Then
                    Dim msgresult As DialogResult = MessageBox.Show("Rental items are already added, the prices might differ." & vbCrLf & _
                                                                    "Would you like to reload these items?", "DravaRio: New Rental Transaction", _
                                                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If msgresult = Windows.Forms.DialogResult.Yes Then
                        Dim tempListView As New ListView
                        For i = 0 To lstviewRentals.Items.Count - 1
                            tempListView.Items.Add(lstviewRentals.Items(i).SubItems(1).Text)
                        Next
                        lstviewRentals.Items.Clear()

                        ' loading prices
                        For i = 0 To tempListView.Items.Count - 1
                            AddItem(tempListView.Items(i).Text)
                        Next
                        tempListView.Dispose()
                    End If
                End If
            End If
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub rdoCreditCard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCreditCard.CheckedChanged
        Try
            ' Credit card and other only set the type and hide both the tender and balance fields.
            ' They do not reload items, so prices added earlier stay as they are.
            PaymentType = "Credit Card"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
            grpTender.Visible = False
            tbxNewBal.Visible = False : lblNewBal.Visible = False
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub rdoOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOther.CheckedChanged
        Try
            PaymentType = "Other"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
            grpTender.Visible = False
            tbxNewBal.Visible = False : lblNewBal.Visible = False
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxNewBal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNewBal.TextChanged
        Dim FontColor As New Color
        ' The colour follows the sign of the balance: -5 shows red, 0 royal blue and 12.50 black.
        If CDbl(tbxNewBal.Text) < 0 Then
            tbxNewBal.ForeColor = Color.Red
        ElseIf CDbl(tbxNewBal.Text) = 0 Then
            tbxNewBal.ForeColor = Color.RoyalBlue
        ElseIf CDbl(tbxNewBal.Text) > 0 Then
            tbxNewBal.ForeColor = Color.Black
        End If
    End Sub

    Private Sub lblContractCust_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContractCust.TextChanged
        ' The text of this label sets the default payment type: "YES" checks the contract radio
        ' and any other value checks the cash radio. Checking a radio fires its CheckedChanged
        ' handler, which may offer to reload the items.
        If lblContractCust.Text = "YES" Then
            rdoContract.Checked = True
            PaymentType = "Contract"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
        Else
            rdoCash.Checked = True
            PaymentType = "Cash"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
        End If
    End Sub

    Private Sub lstviewRentals_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentals.SelectedIndexChanged
        Try
            If lstviewRentals.SelectedItems.Count > 0 Then
                ' LineNo is set to -1 before tbxPrice is filled. That way tbxPrice_TextChanged,
                ' fired by the assignment, exits early and does not write to the row. The real
                ' index is stored only after all fields are filled.
                LineNo = -1
                tbxPrice.Text = lstviewRentals.SelectedItems(0).SubItems(3).Text
                ' The return date in SubItems(6) is parsed, formatted as "dd MMMM yyyy" and parsed
                ' again, which drops any time of day before it reaches the picker.
                dtpReturnDate.Value = CDate(Format(CDate(lstviewRentals.SelectedItems(0).SubItems(6).Text), "dd MMMM yyyy"))
                ' The row columns used here and in tbxPrice_TextChanged are 1 tag, 3 price, 4
                ' rental days, 5 line total and 6 return date.
                lblRentalDays.Text = lstviewRentals.SelectedItems(0).SubItems(4).Text
                LineNo = lstviewRentals.SelectedItems(0).Index
            Else
                LineNo = -1
            End If
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Rental Item Details", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.TextChanged
        Try
            ' A negative LineNo means no row is bound, either because nothing is selected or
            ' because a selection is still loading. In that case typing leaves the list untouched.
            If LineNo < 0 Then Exit Sub
            If IsNumeric(CStr(tbxPrice.Text)) Then
                lstviewRentals.Items.Item(LineNo).SubItems(3).Text = FormatCurrency(CStr(tbxPrice.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                ' The line total is rental days times the price just written. For example, 3 days
                ' at 15 stores 45 as currency.
                lstviewRentals.Items.Item(LineNo).SubItems(5).Text = FormatCurrency(CInt(lblRentalDays.Text) * CDbl(lstviewRentals.Items.Item(LineNo).SubItems(3).Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If
            ' CalcTotals runs even when the text is not numeric, for example the empty string set
            ' by tbxPrice_Enter.
            CalcTotals()
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Rental Item Details", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Enter
        Try
            ' The old price is kept in tempval so that Leave can restore it. Clearing the box
            ' fires TextChanged, which leaves the row alone because "" is not numeric.
            If IsNumeric(CStr(tbxPrice.Text)) Then tempval = CDbl(tbxPrice.Text)
            tbxPrice.Text = ""
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Rental Item Details", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Leave
        Try
            ' Empty or non-numeric text is replaced by tempval as currency. For example, a price
            ' of 20 followed by typing "abc" goes back to 20. Both writes fire TextChanged, which
            ' copies the final price to the selected row.
            If CStr(tbxPrice.Text) = "" Or Not IsNumeric(CStr(tbxPrice.Text)) Then tbxPrice.Text = FormatCurrency(tempval, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : Exit Sub
            tbxPrice.Text = FormatCurrency(CStr(tbxPrice.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Changing Rental Item Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' FinesRow is the index of the first fines row still to print. It lasts across PrintPage calls
    ''' and goes back to 0 after the last page.
    ''' </summary>
    Private FinesRow As Integer
    Private Sub printDoc_ViewFines_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_ViewFines.PrintPage
        Dim ReportTitleFont As New Font("Harbor Script", 36, FontStyle.Regular)
        Dim ReportDescriptionFont As New Font("Trebuchet MS", 8, FontStyle.Bold)
        Dim BodyFont As New Font("Trebuchet MS", 8, FontStyle.Regular)

        Dim sqlStr As String, ds As DataSet, da As OleDbDataAdapter
        Dim i As Integer
        Dim PageWidth As Integer, PageHt As Integer
        Dim PageX As Integer, PageY As Integer
        With printDoc_ViewFines.DefaultPageSettings
            PageHt = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            PageX = .Margins.Left : PageY = .Margins.Top
            .Margins.Bottom = 900
        End With
        If printDoc_ViewFines.DefaultPageSettings.Landscape Then Dim temp As Integer = PageHt : PageHt = PageWidth : PageWidth = temp '>> FLIP if in landscape mode

        Dim pn_Spot1 As New Pen(Color.Gray)

        'Move Page to Starting
        ' logo
        imgCust.Images.Add(picCustPhoto.Image)
        ' The photo is drawn at a fixed point near the top right, with the title text to its left.
        e.Graphics.DrawImage(imgCust.Images(0), 725, 40)

        '> 0) Report Title
        e.Graphics.DrawString("DravaRio 2006  - ", ReportTitleFont, Brushes.Red, 20, 50)
        e.Graphics.DrawString("Customer Fines", ReportTitleFont, Brushes.Black, 350, 50)

        '> 1) declaration of standards lines
        e.Graphics.DrawLine(pn_Spot1, 25, 140, 820, 140) 'horizontal
        ' The grid is drawn in fixed pixels. Column borders sit at x 25, 100, 150, 310, 405, 670,
        ' 730 and 820 and run from y 140 to 900, and the headings sit in the band from 140 to 170.
        e.Graphics.DrawLine(pn_Spot1, 25, 170, 820, 170) 'horizontal
        e.Graphics.DrawLine(pn_Spot1, 25, 140, 25, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 100, 140, 100, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 150, 140, 150, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 310, 140, 310, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 405, 140, 405, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 670, 140, 670, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 730, 140, 730, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 820, 140, 820, 900) ' vert
        e.Graphics.DrawLine(pn_Spot1, 25, 900, 820, 900) ' horiz

        ' column titles
        e.Graphics.DrawString("Item Type", ReportDescriptionFont, Brushes.Black, 30, 145)
        e.Graphics.DrawString("Tag", ReportDescriptionFont, Brushes.Black, 110, 145)
        e.Graphics.DrawString("Title", ReportDescriptionFont, Brushes.Black, 160, 145)
        e.Graphics.DrawString("Date Created", ReportDescriptionFont, Brushes.Black, 320, 145)
        e.Graphics.DrawString("Reason", ReportDescriptionFont, Brushes.Black, 415, 145)
        e.Graphics.DrawString("Paid", ReportDescriptionFont, Brushes.Black, 680, 145)
        e.Graphics.DrawString("Amount", ReportDescriptionFont, Brushes.Black, 740, 145)

        '> 3) Printing of the list
        ' >> fine details
        sqlStr = "SELECT VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_FINES.REASON, " & _
        "VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN, " & _
        "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.TITLE FROM (VJ_RENTAL_TRANS_FINES " & _
        "INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF = VJ_CUSTOMERS.CUST_REF) INNER JOIN " & _
        "VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_FINES.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID WHERE " & _
        "(VJ_CUSTOMERS.CUST_REF = " & CustRef & ") ORDER BY VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE"
        ' The query is run again on every page. With the same ORDER BY on LAST_UPD_DTE, FinesRow
        ' points into the same row order each time.
        da = New OleDbDataAdapter(sqlStr, VJDBConn)
        ds = New DataSet
        da.Fill(ds)

        ' With no fines rows nothing is drawn below the grid, HasMorePages keeps its default of
        ' False and FinesRow is unchanged.
        If ds.Tables(0).Rows.Count > 0 Then
            Dim y As Integer = 180
            ' An Exit For leaves i at the first unprinted row, and a loop that runs to the end
            ' leaves i equal to Rows.Count. For example, 25 rows print on pages starting at 0, 11
            ' and 22, and the third page ends with i = 25.
            For i = FinesRow To ds.Tables(0).Rows.Count - 1
                If y >= 400 Then Exit For
                ' Each row starts with the first image of imgList_Icons at x 30, so its text
                ' begins at x 50.
                e.Graphics.DrawImage(imgList_Icons.Images(0), 30, y)
                e.Graphics.DrawString(ds.Tables(0).Rows(i)("ITEM_TYPE"), BodyFont, Brushes.Black, 50, y)
                e.Graphics.DrawString(ds.Tables(0).Rows(i)("ITEM_REF"), BodyFont, Brushes.Black, 110, y)
                e.Graphics.DrawString(ds.Tables(0).Rows(i)("TITLE"), BodyFont, Brushes.Black, 160, y)
                e.Graphics.DrawString(Format(ds.Tables(0).Rows(i)("LAST_UPD_DTE"), "dd/MM/yy HH:mm"), BodyFont, Brushes.Black, 310, y)
                e.Graphics.DrawString(ds.Tables(0).Rows(i)("REASON"), BodyFont, Brushes.Black, 415, y)
                ' PAID is compared with True, and the row shows "Paid" or "Not Paid".
                If ds.Tables(0).Rows(i)("PAID") = True Then
                    e.Graphics.DrawString("Paid", BodyFont, Brushes.Black, 680, y)
                Else
                    e.Graphics.DrawString("Not Paid", BodyFont, Brushes.Black, 680, y)
                End If
                ' The fine amount is printed as currency with two decimals in the last column.
                e.Graphics.DrawString(FormatCurrency(ds.Tables(0).Rows(i)("FINE_AMNT"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), BodyFont, Brushes.Black, 740, y)
                y += 20 ' linesspace
            Next
            FinesRow = i

            ' A page holds 11 rows (180 + 20 × 11 = 400); the next page goes on from FinesRow,
            ' which goes back to 0 after the last page.
            If FinesRow < ds.Tables(0).Rows.Count Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                FinesRow = 0
            End If
        End If
    End Sub

End Class
