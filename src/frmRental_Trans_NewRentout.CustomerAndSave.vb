' Drives the customer side of a new rental and saves it. IsBooked and IsItemAdded check a picked
' item against reservations and the cart. GetCustDetails loads the customer, enables or disables
' the transaction controls, and refreshes balances, counts and totals. Save writes the cart in one
' OLE DB transaction and then reloads the customer and locks the form. The methods share VJDBConn,
' CustRef, PaymentType and the column layout of lstviewRentals: subitem 1 is the tag, 5 the price,
' 6 the due date and 7 the item ID. Save must commit before it calls GetCustDetails, and it sets
' RentalTransId before printing the receipt.
Imports gsmnustyle3
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

#Region " Button Enablers "

    'function to check whether reservation is not already there
    Private Function IsBooked(ByVal ItemId As Integer, ByVal BookingDate As String, ByVal RentDays As Integer, _
                            ByVal Title As String) As Boolean

        ' A new DataSet is built on each call, so rows from earlier checks never mix in.
        Dim dsReserve As New DataSet
        ' The last day of the rental is BookingDate plus RentDays minus one, so the range includes
        ' both ends: a 3-day rental starting on day 10 covers days 10 to 12.
        Dim CalcDueDte As String

        'calculate due date
        CalcDueDte = DateAdd(DateInterval.Day, (RentDays - 1), CDate(BookingDate))

        'populate reservations dataset with records from DB
        OleDbDA_BookingCheck.SelectCommand.Connection = VJDBConn

        ' Parameter 1 is forced to a text type so the booking date goes in as a string. OLE DB
        ' parameters are positional, so the order item ID, start and end must match the
        ' placeholders in the adapter's select command.
        OleDbSelectCommand1.Parameters(1).OleDbType = OleDbType.VarWChar
        OleDbSelectCommand1.Parameters(0).Value = ItemId
        OleDbSelectCommand1.Parameters(1).Value = BookingDate
        OleDbSelectCommand1.Parameters(2).Value = CalcDueDte

        ' Any reservations found by the adapter's query for this item and date range land in the
        ' first table, and only its first row is inspected.
        OleDbDA_BookingCheck.Fill(dsReserve)

        ' With no rows there is no conflict and the item can be rented.
        If dsReserve.Tables(0).Rows.Count > 0 Then
            ' A reservation held by the current customer is not treated as a conflict. In that
            ' case no branch returns, so the function ends with the Boolean default, False.
            If dsReserve.Tables(0).Rows(0)("CUST_REF") <> CustRef Then
                Dim dlgresult As DialogResult
                ' A rental of more than one day reports the reservation as a date range; a one-day
                ' rental reports a single date.
                If RentDays > 1 Then
                    ' Shows the first matching reservation with its customer's name, and asks
                    ' whether to rent the item anyway.
                    dlgresult = MessageBox.Show("This item, " & _
                                Title & ", is already reserved between " & _
                                BookingDate & " and " & _
                                CalcDueDte & "." & vbCrLf & "by " & _
                                dsReserve.Tables(0).Rows(0)("CUST_NAME") & _
                                " " & dsReserve.Tables(0).Rows(0)("CUST_SURNAME") & _
                                "." & vbCrLf & vbCrLf & "Would you still like to rent this item out?", _
                                "Item reserved", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                Else
                    ' Same prompt as above, reporting a single booking day instead of a range.
                    dlgresult = MessageBox.Show("This item, " & _
                                Title & ", is already reserved for the " & _
                                BookingDate & _
                                            vbCrLf & "by " & _
                                dsReserve.Tables(0).Rows(0)("CUST_NAME") & _
                                " " & dsReserve.Tables(0).Rows(0)("CUST_SURNAME") & _
                                "." & vbCrLf & vbCrLf & "Would you still like to rent this item out?", _
                                "Item reserved", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                End If

                ' Yes means the user overrides the reservation, so the item counts as not booked.
                ' No returns True so the caller can refuse the item.
                If dlgresult = MsgBoxResult.Yes Then
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            ' No overlapping reservation exists for this item and range.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reports whether a tag number is already in the cart by comparing it, ignoring case, with
    ''' subitem 1 of each row. It warns the user and returns True at the first match; an empty cart
    ''' or no match returns False.
    ''' </summary>
    Private Function IsItemAdded(ByVal TagNo As String) As Boolean
        Dim i As Integer
        Dim ItemIsAdded As Boolean = False

        ' Upper-casing both sides makes "ab12" and "AB12" count as the same tag.
        For i = 0 To (lstviewRentals.Items.Count - 1)
            If UCase(TagNo) = UCase(lstviewRentals.Items(i).SubItems(1).Text) Then
                MessageBox.Show("This item is already added!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ItemIsAdded = True
                Return ItemIsAdded
            Else
                ItemIsAdded = False
            End If
        Next
        Return ItemIsAdded
    End Function

#End Region

#Region " Customer Details "

    ''' <summary>
    ''' Loads one customer by number and gates the rental controls on the account's active flag. It
    ''' then fills the type, balance, plan, PIN and contract labels, may show and clear the customer
    ''' comment, counts items out and due, and finally recalculates the cart. CustNum must convert
    ''' with CInt; a failure there or in any query goes to the Catch and is reported through
    ''' AppErrors rather than thrown.
    ''' </summary>
    Friend Sub GetCustDetails(ByVal CustNum As String)
        Try
            Dim SqlCmd, SqlCmd2 As OleDbCommand
            Dim SqlDA As OleDbDataAdapter
            Dim SqlDs As DataSet

            'Get the customer details for this particular contract
            Dim strSql As String = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CONTRCT_CUST, " & _
            "VJ_CUSTOMERS.CUST_PIN, VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.ACC_STATUS, VJ_CUSTOMERS.CUST_COMMENTS, " & _
            "VJ_CUSTOMERS.CUST_TYPE, VJ_CUSTOMERS.PLAN_ID, VJ_CONTRACT_PLANS.PLAN_NAME " & _
            " FROM VJ_CUSTOMERS LEFT JOIN VJ_CONTRACT_PLANS ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLANS.PLAN_ID " & _
            " WHERE (VJ_CUSTOMERS.CUST_REF = ? )"
            ' The adapter opens no connection of its own; it uses the shared VJDBConn.
            SqlDA = New OleDbDataAdapter(strSql, VJDBConn)
            ' The single placeholder is filled with the customer number converted to an integer.
            SqlDA.SelectCommand.Parameters.AddWithValue("?", CInt(CustNum))

            'populate vj_customers dataset with records from database
            SqlDs = New DataSet
            ' An unknown customer number gives zero rows, so the whole label block is skipped and
            ' only the counts and totals below run.
            SqlDA.Fill(SqlDs)

            'mention their account extended exists from Customers table
            If SqlDs.Tables(0).Rows.Count > 0 Then
                'first check the active status for customers contract
                If SqlDs.Tables(0).Rows(0)("ACC_STATUS") = False Then
                    ' An inactive account stops all processing for this customer.
                    MessageBox.Show("This customers account is in-active. " & _
                            "You cannot process any transactions!", _
                            "Video Junky: New Rental Transaction", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Every control that could start or pay for a transaction is disabled. The
                    ' Exit Sub leaves the counts, labels and totals with whatever values they held
                    ' before.
                    grpEnterTagNo.Enabled = False
                    grpReturnOptions.Enabled = False
                    grpTender.Enabled = False
                    cmdPayContract.Enabled = False
                    cmdAddItem2.Enabled = False
                    grpReturnRemarks.Enabled = False
                    grpPaymentType.Enabled = False
                    lstviewRentals.Enabled = False
                    Exit Sub
                Else
                    ' Controls are re-enabled here because an earlier inactive customer may have
                    ' disabled them.
                    grpEnterTagNo.Enabled = True
                    grpReturnOptions.Enabled = True
                    grpTender.Enabled = True
                    cmdPayContract.Enabled = True
                    cmdAddItem2.Enabled = True
                    grpReturnRemarks.Enabled = True
                    grpPaymentType.Enabled = True
                    lstviewRentals.Enabled = True
                End If

                lblCustType.Text = NullHelper(SqlDs.Tables(0).Rows(0)("CUST_TYPE"))
                ' The balance is shown as currency and parsed back with CDbl in the check below. A
                ' balance of -5 gives a negative value and starts the flashing timer.
                lblCurrBalance.Text = FormatCurrency(CDbl(SqlDs.Tables(0).Rows(0)("ACC_BAL")), 2)
                'check for negative balance
                If CDbl(lblCurrBalance.Text) < 0 Then
                    'load timer for flashing caption
                    timer_Balance.Enabled = True
                Else
                    ' Stops the flashing and resets any colour the timer left behind, so a
                    ' customer who is no longer in debt shows a plain balance.
                    timer_Balance.Enabled = False
                    lblCurrBalance.BackColor = Color.Transparent
                    lblCurrBalance.Enabled = True
                End If
                ' NullHelper handles the LEFT JOIN case where the customer has no matching plan
                ' row.
                lblContractPlan.Text = NullHelper(SqlDs.Tables(0).Rows(0)("PLAN_NAME"))
                lblPassword.Text = NullHelper(SqlDs.Tables(0).Rows(0)("CUST_PIN"))
                ' A customer counts as a contract customer only if the contract flag is set and a
                ' non-zero plan is assigned; otherwise contract payment is turned off.
                If SqlDs.Tables(0).Rows(0)("CONTRCT_CUST") = False Or SqlDs.Tables(0).Rows(0)("PLAN_ID") = 0 Then
                    lblContractCust.Text = "NO"
                    rdoContract.Enabled = False
                Else
                    lblContractCust.Text = "YES"
                    rdoContract.Enabled = True
                End If

                'load comments if activiated in configuration settings
                Dim ConfigSettingsCls As New clsConfigSettingClass
                ' Points the settings reader at the application's main config file beside the
                ' executable.
                ConfigSettingsCls.DocumentName = Application.StartupPath & "\Video_Junky.config"

                ' The comment pops up only when both the config file setting and the stored app
                ' setting allow it, and only if HasCommentShown is still False. HasCommentShown
                ' keeps the prompt from repeating when this method runs again, as it does after
                ' Save.
                If CBool(ConfigSettingsCls.MyGet("ShowCommentOnRental")) AndAlso _
                (GetConSet(AppConfigFields.ShowCommentOnRental) = "True" And HasCommentShown = False) Then
                    ' A blank comment shows nothing and leaves HasCommentShown unset.
                    If NullHelper(SqlDs.Tables(0).Rows(0)("CUST_COMMENTS")) <> "" Then
                        Dim dgresult As DialogResult
                        dgresult = MessageBox.Show("Video Junky customer comment" & vbCrLf & vbCrLf & "Comment: " & _
                        NullHelper(SqlDs.Tables(0).Rows(0)("CUST_COMMENTS")) & vbCrLf & vbCrLf & _
                        "Do you want to delete this comment?", "Video Junky: Customer comment", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dgresult = MsgBoxResult.Yes Then
                            ' Answering Yes clears the stored comment for this customer number.
                            strSql = "UPDATE VJ_CUSTOMERS " & _
                                " SET CUST_COMMENTS = '' " & _
                                " WHERE CUST_REF = ?"
                            Dim cmd As New OleDbCommand(strSql, VJDBConn)
                            cmd.Parameters.AddWithValue("?", CInt(CustNum))
                            Dim i As Int16 = CType(cmd.ExecuteNonQuery(), Int16)
                        End If
                        ' The flag is set whether or not the comment was deleted.
                        HasCommentShown = True
                    End If
                End If
            End If

            'Load rentals on load for particular customer
            strSql = "SELECT Count(VJ_RENTAL_TRANS_ITEMS.ITEM_ID) AS ItemsOut " & _
                        " FROM VJ_CUSTOMERS INNER JOIN (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_RENTAL_TRANS_ITEMS " & _
                        "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) " & _
                        "ON VJ_CUSTOMERS.CUST_REF = VJ_RENTAL_TRANS_HEADER.CUST_REF " & _
                        " GROUP BY VJ_CUSTOMERS.CUST_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS " & _
                        " HAVING (VJ_CUSTOMERS.CUST_REF = ? ) AND (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )"
            ' Counts this customer's items with status OUT. Because of the GROUP BY/HAVING, a
            ' customer with none gets no row, ExecuteScalar returns nothing, and the label text
            ' becomes empty.
            SqlCmd = New OleDbCommand(strSql, VJDBConn)
            SqlCmd.Parameters.AddWithValue("?", CInt(CustNum))
            'Load number of items the customer currently has
            lblCurrRentals.Text = SqlCmd.ExecuteScalar()
            ' Turns an empty result into 0 so the label always shows a number.
            If lblCurrRentals.Text = "" Then
                lblCurrRentals.Text = 0
            End If

            'load the due rentals for the current customer
            strSql = "SELECT Count(VJ_RENTAL_TRANS_ITEMS.ITEM_ID) AS ItemsOut " & _
                        " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_RENTAL_TRANS_ITEMS " & _
                        "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                        " WHERE VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE <= DateSerial(Year(Now()), Month(Now()), Day(Now())) " & _
                        " GROUP BY VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS " & _
                        " HAVING ((VJ_RENTAL_TRANS_HEADER.CUST_REF = ?)" & _
                        " AND (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT'))"
            ' Counts items still OUT whose due date is today or earlier. DateSerial takes the time
            ' off Now, so items due later today are included.
            SqlCmd2 = New OleDbCommand(strSql, VJDBConn)
            SqlCmd2.Parameters.AddWithValue("?", CInt(CustNum))
            'load the rentals due now, if any
            lblDueNow.Text = SqlCmd2.ExecuteScalar()
            ' No overdue items gives no row, shown as 0.
            If lblDueNow.Text = "" Then
                lblDueNow.Text = 0
            Else
                ' This only starts the overdue flashing timer; nothing in this method stops it.
                If IsNumeric(lblDueNow.Text) Then
                    If CInt(lblDueNow.Text) > 0 Then
                        timer_RentalsDueNow.Enabled = True
                    End If
                End If
            End If

            'calculate cart total
            CalcTotals()
        Catch ex As Exception
            ' Errors are reported with this form's name and are not rethrown, so the form stays
            ' open.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait cursor, then closes the form.
    ''' </summary>
    Private Sub Closeform()
        WaitCursor()
        Me.Close()
    End Sub

#End Region

#Region " Optional stuff goes here "

    ''' <summary>
    ''' Loads a photo file into m_Bitmap without keeping the file locked. The bytes are read into
    ''' memory, decoded, and copied onto a fresh bitmap, so the displayed image does not depend on
    ''' the file or stream staying open.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Dispose of the old image.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' References to the old image are now invalid.
        ' (We hope.)
        ' Load the new image to get its size.
        Dim deleteme As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Make a new bitmap the right size.
        m_Bitmap = New Bitmap(deleteme.Width, deleteme.Height)

        ' Draw the new image onto the new bitmap.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        ' Copies the decoded image at its own size, keeping its full width and height.
        gr.DrawImage(deleteme, 0, 0, deleteme.Width, deleteme.Height)
        ' The Graphics object is released before the source bitmap is disposed.
        gr.Dispose()

        ' We don't need the file-locked image anymore.
        deleteme.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap
    End Sub

#End Region

#Region " Command Buttons "

    ''' <summary>
    ''' Opens the item finder as a modal dialog in new-rental mode. The reservation-date and tagged
    ''' controls are hidden because they do not apply here. The dialog is disposed once it closes.
    ''' </summary>
    Private Sub CmdAddItems()
        WaitCursor()
        Dim fAdd As New frmRentals_FindItem
        With fAdd
            .lblReservationDate.Visible = False
            .dtpReserveDate.Visible = False
            .chbTagged.Visible = False
            .TransType = "NewRentalTrans"
            .ShowDialog()
        End With
        ' ShowDialog does not dispose the form, so it is released here.
        fAdd.Dispose()
    End Sub

    ''' <summary>
    ''' Gets RENTL_ID for an item ID inside the caller's open transaction. The command must be
    ''' enlisted because OLE DB refuses commands on a connection with a pending transaction unless
    ''' they carry it. An item with no row converts to 0.
    ''' </summary>
    Private Function GetRentalId(ByVal ItemID As String, ByRef MyTransaction As OleDbTransaction) As Integer
        Dim SqlStr As String = "SELECT RENTL_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?"
        Dim mycmd As New OleDbCommand(SqlStr, VJDBConn)
        mycmd.Parameters.AddWithValue("?", CInt(ItemID))
        mycmd.Transaction = MyTransaction
        Dim RentalId As Integer = CType(mycmd.ExecuteScalar(), Integer)
        Return RentalId
    End Function

    ''' <summary>
    ''' Saves the cart as one rental. It inserts the header, then for each cart row inserts the
    ''' item, adds its price to the item's income, marks the item and any reservation, and removes
    ''' matching wishlist entries. A contract payment also updates the balance. Everything commits
    ''' together, then the form is locked and a receipt may print.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        ' Totals are recalculated first so the tax and total labels read below are current.
        CalcTotals()

        Try
            ' An empty cart stops before any transaction is started.
            If lstviewRentals.Items.Count = 0 Then
                BallonError("Video Junky", "Please add items to rent", cmdAddItem)
                Exit Sub
            End If

            'start your transactions against rental reservations(pending items)
            Dim MyTransaction As OleDbTransaction
            ' Every command below must set Transaction to this object, or OLE DB rejects it.
            MyTransaction = VJDBConn.BeginTransaction

            'insert rentals transactions
            Dim SqlStr As String
            Dim i As Integer
            Dim RowsAffected As Int16
            Dim strResult As Object
            Dim GetIdentityCmd As OleDbCommand
            Dim TransHeaderCmd As OleDbCommand
            Dim RentalTransItemsCmd, RentlIncomeCmd, RentlIncome2Cmd As OleDbCommand
            Dim PrevCalcIncome As Double
            Dim WishlistsCmd As OleDbCommand
            Dim DelReservationCmd As OleDbCommand
            Dim UpdateContractBal As OleDbCommand
            ' Tells the inner Catch whether a failure happened after commit, during printing, or
            ' before it, when a rollback is needed.
            Dim Committed As Boolean = False

            'put your sql statements in Try/Catch
            Try
                'add in transactions here
                SqlStr = "INSERT INTO VJ_RENTAL_TRANS_HEADER" & _
                            " (CUST_REF, LAST_UPD_PSN, PAYMENT_TYPE, RETURN_REMARKS, TAX_AMT, TOTAL_AMOUNT, RENTED_DTE) " & _
                            " VALUES (?, ?, ?, ?, ?, ?, ?)"
                'execute sql statement
                TransHeaderCmd = New OleDbCommand(SqlStr, VJDBConn)
                ' Values are added in the same order as the column list, since placeholders are
                ' matched by position.
                TransHeaderCmd.Parameters.AddWithValue("?", CustRef)
                TransHeaderCmd.Parameters.AddWithValue("?", If(CurrUser, ""))
                TransHeaderCmd.Parameters.AddWithValue("?", If(PaymentType, ""))
                TransHeaderCmd.Parameters.AddWithValue("?", tbxReturnRemarks.Text)
                TransHeaderCmd.Parameters.AddWithValue("?", CDbl(lblTaxValue.Text))
                TransHeaderCmd.Parameters.AddWithValue("?", CDbl(lblTotal.Text))
                ' The rental date is stored as text in day, full month name, year form.
                TransHeaderCmd.Parameters.AddWithValue("?", Format(Now, "dd MMMM yyyy"))
                TransHeaderCmd.Transaction = MyTransaction
                RowsAffected = CType(TransHeaderCmd.ExecuteNonQuery(), Int16)
                'Get latest @@IDENTITY to be used for inserting items below
                GetIdentityCmd = New OleDbCommand("SELECT @@IDENTITY", VJDBConn)
                GetIdentityCmd.Transaction = MyTransaction
                ' @@IDENTITY on the same connection, read right after the header insert, gives the
                ' new header's ID. It is used as RENTAL_TRANS_ID for every item row and later for
                ' the receipt.
                strResult = GetIdentityCmd.ExecuteScalar()
                ' Each cart row runs five statements, and all of them depend on the subitem column
                ' positions.
                For i = 0 To (lstviewRentals.Items.Count - 1)
                    SqlStr = "INSERT INTO VJ_RENTAL_TRANS_ITEMS " & _
                        " (ITEM_ID, RENTAL_TRANS_ID, RENTL_DUE_DTE, RENTL_PRICE, RENTL_STATUS) " & _
                        " VALUES " & _
                        " (?, ?, ?, ?, 'OUT')"
                    RentalTransItemsCmd = New OleDbCommand(SqlStr, VJDBConn)
                    ' Subitem 7 is the item ID, 6 the due date and 5 the rental price.
                    RentalTransItemsCmd.Parameters.AddWithValue("?", CInt(lstviewRentals.Items(i).SubItems(7).Text))
                    RentalTransItemsCmd.Parameters.AddWithValue("?", strResult)
                    RentalTransItemsCmd.Parameters.AddWithValue("?", lstviewRentals.Items(i).SubItems(6).Text)
                    RentalTransItemsCmd.Parameters.AddWithValue("?", CDbl(lstviewRentals.Items(i).SubItems(5).Text))
                    RentalTransItemsCmd.Transaction = MyTransaction
                    RowsAffected = RowsAffected + CType(RentalTransItemsCmd.ExecuteNonQuery(), Int16)
                    'calculate income here
                    SqlStr = "SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS" & _
                                " WHERE ITEM_ID = ?"
                    RentlIncomeCmd = New OleDbCommand(SqlStr, VJDBConn)
                    RentlIncomeCmd.Parameters.AddWithValue("?", CInt(lstviewRentals.Items(i).SubItems(7).Text))
                    RentlIncomeCmd.Transaction = MyTransaction
                    ' Income is read and then written back with this rental's price added: stored
                    ' income of 40 plus a price of 3.50 saves 43.50.
                    PrevCalcIncome = CType(RentlIncomeCmd.ExecuteScalar(), Double)
                    PrevCalcIncome = PrevCalcIncome + CDbl(lstviewRentals.Items(i).SubItems(5).Text)
                    'make call to update income
                    SqlStr = "UPDATE VJ_RENTAL_ITEMS" & _
                                " SET " & _
                                " ITEM_RENTL_STATUS = 'OUT', TOTAL_INCOME = ?" & _
                                "  WHERE (ITEM_REF = ?" & _
                                ")"
                    ' This update selects the item by its tag (subitem 1) through ITEM_REF, while
                    ' the income read above used ITEM_ID.
                    RentlIncome2Cmd = New OleDbCommand(SqlStr, VJDBConn)
                    RentlIncome2Cmd.Parameters.AddWithValue("?", PrevCalcIncome)
                    RentlIncome2Cmd.Parameters.AddWithValue("?", lstviewRentals.Items(i).SubItems(1).Text)
                    RentlIncome2Cmd.Transaction = MyTransaction
                    RowsAffected = RowsAffected + CType(RentlIncome2Cmd.ExecuteNonQuery(), Int16)

                    'mark reservation as collected
                    SqlStr = "UPDATE VJ_RESERVATIONS SET RESERVE_STATUS = 'COLLECTED' " & _
                                 " WHERE (ITEM_ID = ?" & _
                                 " ) AND (CUST_REF = ? )"
                    ' Marks this customer's reservation of the item as collected. If there was
                    ' none, zero rows change and nothing fails.
                    DelReservationCmd = New OleDbCommand(SqlStr, VJDBConn)
                    DelReservationCmd.Parameters.AddWithValue("?", CInt(lstviewRentals.Items(i).SubItems(7).Text))
                    DelReservationCmd.Parameters.AddWithValue("?", CustRef)
                    DelReservationCmd.Transaction = MyTransaction
                    RowsAffected = RowsAffected + DelReservationCmd.ExecuteNonQuery()

                    'delete wishlist items of this customer with this rental ID
                    SqlStr = "DELETE FROM VJ_CUST_WISHLISTS WHERE (CUST_REF = ?" & _
                             ") And (RENTL_ID = ?)"
                    ' The wishlist is keyed by rental ID, so it is looked up from the item ID
                    ' within the same transaction.
                    WishlistsCmd = New OleDbCommand(SqlStr, VJDBConn)
                    WishlistsCmd.Parameters.AddWithValue("?", CustRef)
                    WishlistsCmd.Parameters.AddWithValue("?", GetRentalId(lstviewRentals.Items(i).SubItems(7).Text, MyTransaction))
                    WishlistsCmd.Transaction = MyTransaction
                    RowsAffected = RowsAffected + WishlistsCmd.ExecuteNonQuery()
                Next

                'change acc balance here if contract is being payed through account
                If PaymentType = "Contract" Then
                    'do contract update here
                    SqlStr = "UPDATE VJ_CUSTOMERS" & _
                                 " SET " & _
                                 " ACC_BAL = ?" & _
                                 " WHERE (CUST_REF = ?)"
                    ' For contract payments the balance is overwritten with the value in
                    ' tbxNewBal, not computed here.
                    UpdateContractBal = New OleDbCommand(SqlStr, VJDBConn)
                    UpdateContractBal.Parameters.AddWithValue("?", CDbl(tbxNewBal.Text))
                    UpdateContractBal.Parameters.AddWithValue("?", CustRef)
                    UpdateContractBal.Transaction = MyTransaction
                    RowsAffected = RowsAffected + UpdateContractBal.ExecuteNonQuery()
                End If

                'commit all activity
                MyTransaction.Commit()
                ' Set right after commit so a later error is not followed by a rollback of
                ' committed work.
                Committed = True
                'reload customer details and disable fields
                GetCustDetails(CustRef)
                'disable processsing button and add items button for customers contracts
                cmdAddItem2.Enabled = False
                ' Only the New button stays available for starting the next transaction.
                cmdnew.Enabled = True
                cmdProcess.Enabled = False
                grpEnterTagNo.Enabled = False
                grpReturnOptions.Enabled = False
                grpReturnRemarks.Enabled = False
                grpPaymentType.Enabled = False
                grpTender.Enabled = False
                lstviewRentals.Enabled = False
                lblNewBal.Visible = False
                tbxNewBal.Visible = False
                'set rental transaction Id for print receieipt function
                RentalTransId = strResult

                'print receipt here if ok
                If chbPrintReceipt.Checked Then
                    Dim ConfigSettingsClass As New clsConfigSettingClass
                    ' Print behaviour comes from the separate label settings file.
                    ConfigSettingsClass.DocumentName = Application.StartupPath & "\Video_Junky_LabelSettings.config"

                    With ConfigSettingsClass
                        ' "PRINT" sends the receipt straight to the printer; any other value opens
                        ' a preview dialog.
                        If .MyGet("Rpt_DefPrintSettings") = "PRINT" Then
                            'print directly
                            printDoc_Receipt.Print()
                        Else
                            'Create new printer preview form and load report
                            Dim prvForm As New frmPrintPreview
                            With prvForm
                                .PrintPreviewControl1.Document = printDoc_Receipt
                                .PrintPreviewControl1.Refresh()
                                .ShowDialog()
                            End With
                        End If
                    End With
                End If
            Catch ex As Exception
                ' After commit the data is saved, so only the printing or refresh error is
                ' reported.
                If Committed Then
                    AppErrors(ex.Message, ex.Source.ToString, "Printing Rental Receipt", Me.Name.ToString)
                Else
                    ' Before commit every statement so far is undone, so no partial rental is left
                    ' behind.
                    MyTransaction.Rollback()
                    AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Processing New Rental Transaction", Me.Name.ToString)
                End If
            End Try
        Catch ex As Exception
            ' Catches failures outside the inner block, such as BeginTransaction itself failing.
            AppErrors(ex.Message, ex.Source.ToString, "Processing New Rental Transaction", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region " Grid Menu Citems "

    ' Create the rentals list's context menu.
    Private Sub CreateGridMenu()
        ' Both menu entries route to this form's add and remove click handlers.
        Dim AddItem_handler As New EventHandler(AddressOf Me.mnuAddItem_Click)
        Dim RemoveItem_handler As New EventHandler(AddressOf Me.mnuRemoveItem_Click)

        ' Initialise the image list.
        CMenuItem.SetImageList = imgList_Icons

        ' Create the menu.
        With cntxtMnuGrid
            ' The menu is cleared first so calling this again does not add duplicate entries.
            .MenuItems.Clear()
            With .MenuItems
                .Add(New CMenuItem(DrawItemState.Selected, "&Add Item  ", AddItem_handler, Shortcut.CtrlA, False))
                .Add(New CMenuItem(3, "&Remove Item  ", RemoveItem_handler, Shortcut.CtrlR, False))
            End With
        End With
    End Sub

#End Region

End Class
