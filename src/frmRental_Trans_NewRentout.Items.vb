' Builds the item list for a new rental: a tag number is looked up, checked against item status,
' rental status, the customer's past rentals, duplicates and bookings, then appended as a ListView
' row. AddItem drives that flow and calls CustSeen, then ApplySpecials and CalcTotals, on most
' paths. CalcTotals reads back the currency text in columns 3 and 4 of each row and writes column
' 5 and the bill fields. It uses TaxValue, which AssignTaxValue sets from the active tax option.
' Queries run on the shared VJDBConn with positional OleDb parameters.
Imports System.Data.OleDb
Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
#Region " GLOBALS "
#End Region
#Region " SUBROUTINES AND FUNCTIONS "

    'Check if Customer has seen rental movie
    Private Function CustSeen(ByVal RentalID As String) As Boolean
        ' Finds any past transaction by this customer for the same title (RENTL_ID), not the same
        ' physical copy, through the header, transaction item and rental item tables.
        Dim Seen As String = "SELECT VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE  FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID  WHERE (VJ_RENTAL_TRANS_HEADER.CUST_REF = ? ) AND (VJ_RENTAL_ITEMS.RENTL_ID = ? )"
        Dim da As New OleDb.OleDbDataAdapter(Seen, VJDBConn)
        ' OleDb binds "?" parameters by position, so CustRef must be added before the rental ID to
        ' match the WHERE clause.
        da.SelectCommand.Parameters.AddWithValue("?", CustRef)
        ' CInt throws if RentalID is not numeric.
        da.SelectCommand.Parameters.AddWithValue("?", CInt(RentalID))
        Dim Ds As New DataSet
        da.Fill(Ds)

        Dim Msg As DialogResult
        Dim ReturnMsg As String

        ' Only the first matching row is shown even if the title was rented several times, and
        ' with no ORDER BY which row is first is not fixed.
        If Ds.Tables(0).Rows.Count > 0 Then
            Beep()


            ' ReturnMsg stays Nothing while the item is still out, so the dialog just shows an
            ' empty line there.
            If NullHelper(Ds.Tables(0).Rows.Item(0).Item("RETURN_DTE")) <> "" Then
                ReturnMsg = "Returned On: " & Format(Ds.Tables(0).Rows.Item(0).Item("RETURN_DTE"), "dd MMMM yyyy HH:mm") & "."
            End If

            Msg = MessageBox.Show(lblName.Text & " " & lblSurname.Text & " has seen this movie before." & vbCrLf & vbCrLf & _
                                  "Title: " & Ds.Tables(0).Rows.Item(0).Item("TITLE") & "." & vbCrLf & _
                                  "Rented On: " & Format(Ds.Tables(0).Rows.Item(0).Item("RENTED_DTE"), "dd MMMM yyyy") & "." & vbCrLf & _
                                  ReturnMsg & vbCrLf & vbCrLf & _
                                  "Would you like to continue to rent this movie?", "Video Junky: Customer Seen", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            ' The result is inverted: True means the user declined and the caller must stop, while
            ' Yes returns False so renting continues.
            If Msg = DialogResult.Yes Then Return False
            Return True
        End If

        ' No earlier rental of this title, so the caller proceeds.
        Return False
    End Function

    'Add rental item to the list
    Friend Sub AddItem(ByVal TagNo As String)
        WaitCursor()
        Try
            Dim Item As String

            ' The contract query joins VJ_CUSTOMERS on PLAN_ID, so CONTRACT_COST is the price from
            ' this customer's own plan for the item's category.
            If lblContractCust.Text = "YES" Then
                'This is a contract customer - calculate contract cost
                Item = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_CATEGORIES.RENTL_COST, VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE AS CONTRACT_COST, VJ_CUSTOMERS.CUST_REF, VJ_RENTAL_ITEM_HEADER.RENTL_ID " & _
                       " FROM VJ_CUSTOMERS INNER JOIN (((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) INNER JOIN VJ_CONTRACT_PLAN_ITEMS ON VJ_RENTAL_CATEGORIES.CATEGORY_ID = VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID) ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLAN_ITEMS.PLAN_ID " & _
                       " WHERE (VJ_RENTAL_ITEMS.ITEM_REF = ?) AND (VJ_CUSTOMERS.CUST_REF = ? ) "
            Else
                'Normal customer
                Item = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_CATEGORIES.RENTL_COST, VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE AS CONTRACT_COST, VJ_RENTAL_ITEM_HEADER.RENTL_ID" & _
                       " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN VJ_CONTRACT_PLAN_ITEMS ON VJ_RENTAL_CATEGORIES.CATEGORY_ID = VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID) INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
                       " WHERE (VJ_RENTAL_ITEMS.ITEM_REF = ?) "
            End If

            Dim da As New OleDb.OleDbDataAdapter(Item, VJDBConn)
            ' A Nothing tag is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("?", If(TagNo, String.Empty))
            ' Only the contract query has a second "?", so CustRef is added just in that case.
            If lblContractCust.Text = "YES" Then da.SelectCommand.Parameters.AddWithValue("?", CustRef)
            Dim ds As New DataSet
            da.Fill(ds)

            Dim ReturnMsg As DialogResult

            ' The normal query joins VJ_CONTRACT_PLAN_ITEMS without a plan filter and can return
            ' one row per plan holding the category, but only row 0 is read.
            If ds.Tables(0).Rows.Count > 0 Then
                ' Inactive items are rejected before rental status is checked.
                If ds.Tables(0).Rows.Item(0).Item("ITEM_STATUS") = False Then
                    tbxTagNo.Focus()

                    BallonError("Video Junky - Item Status Invalid", "This item is in-active. Activate this item to use it again.", tbxTagNo)

                ElseIf ds.Tables(0).Rows.Item(0).Item("ITEM_RENTL_STATUS") = "OUT" Then
                    tbxTagNo.Focus()
                    ReturnMsg = MessageBox.Show("This rental item is currently OUT!" & vbCrLf & vbCrLf & _
                                                "Would you like to return this item now?", "Video Junky: New rental transaction", _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If ReturnMsg = DialogResult.Yes Then
                        'Return item here
                        ReturnItem(tbxTagNo.Text)

                    End If
                Else
                    'Check if this customer has seen this movie before
                    If CustSeen(ds.Tables(0).Rows.Item(0).Item("RENTL_ID")) = True Then Exit Sub

                    'Check if the item has already been added
                    If IsItemAdded(TagNo) = True Then Exit Sub

                    'Check if this item is booked by a advanced resercation
                    If IsBooked(ds.Tables(0).Rows.Item(0).Item("ITEM_ID"), Format(Today, "dd MMMM yyyy"), CInt(lblRentalDays.Text), ds.Tables(0).Rows.Item(0).Item("TITLE")) = False Then

                        'All checks passed, proceed to add item to rental list
                        lstviewRentals.Items.Add(ds.Tables(0).Rows.Item(0).Item("ITEM_TYPE"))
                        ' Row layout: Text is ITEM_TYPE, then SubItems 1 ITEM_REF, 2 TITLE, 3 unit
                        ' price, 4 days, 5 line total, 6 return date, 7 ITEM_ID, 8 CATEGORY_ID, 9
                        ' copy of the unit price. CalcTotals depends on indexes 3 to 5.
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows.Item(0).Item("ITEM_REF"))
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows.Item(0).Item("TITLE"))
                        ' The price follows the rdoContract radio button, not lblContractCust.
                        If rdoContract.Checked = True Then
                            lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(FormatCurrency(ds.Tables(0).Rows.Item(0).Item("CONTRACT_COST"), 2))
                        Else
                            lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(FormatCurrency(ds.Tables(0).Rows.Item(0).Item("RENTL_COST"), 2))
                        End If
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(lblRentalDays.Text)
                        ' The line total is days times the formatted price parsed back by CDbl.
                        ' For example, 3 days at 12.50 gives 37.50.
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(FormatCurrency(CInt(lblRentalDays.Text) * CDbl(lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems(3).Text), 2))
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(Format(dtpReturnDate.Value, "dd MMMM yyyy"))
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows.Item(0).Item("ITEM_ID"))
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows.Item(0).Item("CATEGORY_ID"))
                        ' Column 9 keeps the unit price as it was when added. CalcTotals never
                        ' reads it.
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems(3).Text)

                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).ImageIndex = 0

                    End If
                End If
            Else
                'No item found at the entered tag no
                BallonError("Video Junky", "Item not found!", tbxTagNo)
            End If

            ' Runs after the not-found, inactive, OUT, booked and added cases. The early Exit Sub
            ' paths from CustSeen and IsItemAdded skip it and leave the totals unchanged, though
            ' Finally still restores the cursor.
            ApplySpecials()
            CalcTotals()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding A Rental Item", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    'Calculate totals for the bill
    Friend Sub CalcTotals()
        Try
            Dim Counter As Integer
            Dim SubTotal As Double

            If lstviewRentals.Items.Count > 0 Then
                For Counter = 0 To lstviewRentals.Items.Count - 1
                    ' Every line total is rebuilt from columns 4 and 3, so changes other code
                    ' makes to price or days are picked up. For example, 2 days × 10.00 = 20.00
                    ' and 1 × 15.00 = 15.00 give a subtotal of 35.00.
                    lstviewRentals.Items(Counter).SubItems(5).Text = FormatCurrency(CInt(lstviewRentals.Items(Counter).SubItems(4).Text) * CDbl(lstviewRentals.Items(Counter).SubItems(3).Text), 2)
                    SubTotal = CDbl(lstviewRentals.Items(Counter).SubItems(5).Text) + SubTotal
                Next

                lblSubTotal.Text = FormatCurrency(SubTotal, 2)

                ' TaxValue is multiplied in directly. With 0.15, the 35.00 subtotal gives 5.25.
                lblTaxValue.Text = FormatCurrency(SubTotal * TaxValue, 2)

                ' The total adds the rounded label values, so it always equals the displayed
                ' subtotal plus tax, giving 40.25 in the example.
                lblTotal.Text = FormatCurrency(CDbl(lblSubTotal.Text) + CDbl(lblTaxValue.Text), 2)

                ' Non-numeric tender is reset to 0 so the CDbl below cannot fail.
                If Not IsNumeric(tbxTender.Text) Then tbxTender.Text = FormatCurrency(0, 2)

                ' A negative change means the tender is short of the total.
                tbxChange.Text = FormatCurrency(CDbl(tbxTender.Text) - CDbl(lblTotal.Text), 2)

                ' The new balance is the current balance minus this bill.
                tbxNewBal.Text = FormatCurrency(CDbl(lblCurrBalance.Text) - CDbl(lblTotal.Text), 2)
            Else
                ' An empty list zeroes every field, including tender.
                lblSubTotal.Text = FormatCurrency(0, 2)
                lblTotal.Text = FormatCurrency(0, 2)
                tbxChange.Text = FormatCurrency(0, 2)
                lblTaxValue.Text = FormatCurrency(0, 2)
                tbxTender.Text = FormatCurrency(0, 2)
                tbxNewBal.Text = FormatCurrency(0, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Calculating Totals", Me.Name.ToString)
        End Try
    End Sub

    'Get the current tax value
    Friend Sub AssignTaxValue()
        Try
            Dim Options As String = "SELECT VJ_TAX_OPTIONS.TAX_PERCENT " & _
                                    "FROM VJ_TAX_OPTIONS " & _
                                    "WHERE (VJ_TAX_OPTIONS.ACTIVE = True )"
            Dim dcmd As New OleDbCommand(Options, VJDBConn)
            ' Unlike DataAdapter.Fill, ExecuteScalar needs VJDBConn already open. It returns the
            ' first active row's percent, and no active row gives Nothing, which CDbl turns into
            ' 0.
            TaxValue = CDbl(dcmd.ExecuteScalar)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Assigning Tax Values", Me.Name.ToString)
        End Try
    End Sub

    'Checks if Item is Present in List
    Private Function IsItemInList(ByRef List As ListView, ByVal Item As String) As Boolean

        Dim Counter As Integer
        ' An empty list skips the loop and returns False.
        For Counter = 0 To List.Items.Count - 1
            ' Matches only the row Text (column 0), using exact, case-sensitive comparison.
            If List.Items(Counter).Text = Item Then Return True
        Next

        Return False
    End Function


#End Region




End Class
