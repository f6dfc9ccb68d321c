' Handles the rent-out form's start-up and the check-in of a rented item. Load and SetColourScheme
' apply settings read from config files. Each time the form is activated it reloads the customer
' details and the tax value. ReturnItem drives a return: ConfirmTransaction first brings the
' item's status in line with its transaction rows, then the open rental row is read and
' LateFeeAmount (with GetContractPrice for contract customers) prices any lateness. The status,
' income, balance and fine changes are then written in one database transaction. Every query runs
' on the shared VJDBConn connection, which must already be open for the direct command calls.
Imports System.data.Oledb
Imports System

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region 'Declarations

#Region "Load"

    'loads form
    Private Sub frmRental_Trans_NewRentout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()


        'Set buttons on the form and main form.....
        cmdPayContract.Enabled = MainForm.mnuCust_NewContPayment.Enabled
        cmdEditCust.Enabled = MainForm.mnuEditCustomer.Enabled
        cmdPayFines.Enabled = MainForm.mnuCust_PayFines.Enabled

        ' The receipt checkbox default comes from the label settings file: only the exact value
        ' SELECTIVE leaves it unchecked, and any other value checks it.
        Dim ro As New clsConfigSettingClass
        ro.DocumentName = Application.StartupPath & "\Video_Junky_LabelSettings.config"
        With ro
            If .MyGet("Rpt_DefPrintOnTrans") = "SELECTIVE" Then
                Me.chbPrintReceipt.Checked = False
            Else
                Me.chbPrintReceipt.Checked = True
            End If
        End With
        ro = Nothing


        'Create Custom Menu Of Rental TAGS IN Results Grid
        CreateGridMenu()

        ' The payment option follows the contract flag shown in lblContractCust, so that label
        ' must be filled before the form loads; any text other than YES selects cash.
        If lblContractCust.Text = "YES" Then
            rdoContract.Checked = True
        Else
            rdoCash.Checked = True

        End If

    End Sub '

    'does the closing stuff
    Private Sub frmRental_Trans_NewRentout_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub 'frmRental_Trans_NewRentout_Closing

#End Region 'Load

#Region "Activate"

   ''' <summary>
   ''' Runs on every activation, so the customer details and tax are reloaded whenever the user
   ''' comes back to this form, picking up changes made in other windows; it relies on the form's
   ''' CustRef being set.
   ''' </summary>
   Private Sub frmRental_Trans_NewRentout_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        GetCustDetails(CustRef)
        AssignTaxValue()


    End Sub 'frmRental_Trans_NewRentout_Activated

#End Region 'Activate

#Region "Deactivate"

 Private Sub frmRental_Trans_NewRentout_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub 'frmRental_Trans_NewRentout_Deactivate

#End Region 'Deactivate

#Region "SkinColor"

    ''' <summary>
    ''' Applies the colour scheme from the main config file; nothing changes unless
    ''' EnableColourScheme is exactly TRUE, and colour settings are HTML colour strings converted
    ''' with ColorTranslator.FromHtml.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim ro As New clsConfigSettingClass
            ro.DocumentName = Application.StartupPath & "\Video_Junky.config"
            

            With ro
                If .MyGet("EnableColourScheme") = "TRUE" Then 'Check if Colour Scheme must be enabled

                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        Me.cmdbarTools.CustomBackground = True
                        Me.cmdbarTools.EnableCustomize = True
                        Me.cmdbarTools.BackColor = Drawing.ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        Me.cmdbarTools.CustomBackground = False
                    End If


                    'Set Font Color
                    Dim ctrl As Control
                    ' Only the panel's direct child controls get the font colour; controls nested
                    ' inside them keep their own.
                    For Each ctrl In Me.BlendPanel1.Controls
                        ctrl.ForeColor = Drawing.ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next


                    'Set Panel Background Blend

                    Select Case .MyGet("BlendDir")
                        ' Each case builds a two-colour blend from StartColour to EndColour; a
                        ' BlendDir value matching none of the four cases leaves the current blend
                        ' unchanged.
                        Case "Horizontal"
                            Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "Vertical"
                            Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "ForwardDiagonal"
                            Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "BackwardDiagonal"
                            Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End Select


                    ' Repaints so the new colours show at once.
                    Me.Refresh()
                End If

            End With

        Catch ex As Exception
            ' Any failure, such as a colour string FromHtml cannot convert, is reported through
            ' AppErrors, and the form keeps whatever styling was applied before the failure.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

#End Region ' SkinColor

#Region "ProceesLateFee"

    ''' <summary>
    ''' Prices a late return from the due date and the category's late and cut-off times of day.
    ''' PrepaidAmount is the category rental cost, and LateFee comes in as the category's flat late
    ''' fee. A day's price is the contract plan price when the customer is on contract and the plan
    ''' price is non-zero; otherwise it is PrepaidAmount. Because the parameters are ByRef, the
    ''' variable passed as LateFee is overwritten with the result.
    ''' </summary>
    Private Function LateFeeAmount(ByRef ContractCust As Boolean, ByRef CategoryID As Integer, ByRef PrepaidAmount As Double, ByRef LateFee As Double, ByRef LateTime As Date, ByRef CutOffTime As Date, ByRef DateRented As Date, ByRef DueDate As Date, ByRef CustID As Integer) As Double
        'This function will return the value that must be charged as a Late Fee
        Dim CurrentTime As Date = CDate(FormatDateTime(Now, DateFormat.ShortTime))
        ' Formatting to short time and short date strips the other part, so CurrentTime compares
        ' as a time of day against LateTime and CutOffTime (which the caller strips the same way),
        ' and CurrentDate is today at midnight.
        Dim CurrentDate As Date = CDate(FormatDateTime(Now, DateFormat.ShortDate))
        Dim DaysOverdue As Integer

        ' DueDate is at midnight, so this is 0 on the due date itself, 1 on the next day and
        ' negative before it.
        DaysOverdue = CInt(DateDiff(DateInterval.Day, DueDate, Now))
        'Check In Grace Period
        If CurrentTime >= LateTime And CurrentTime <= CutOffTime And DaysOverdue <= 0 And CurrentDate >= DueDate Then
            ' Due today and returned between LateTime and CutOffTime: only the flat late fee is
            ' charged, not a rental price.
            Return LateFee
        ElseIf DaysOverdue = 0 And CurrentTime > CutOffTime And CurrentDate >= DueDate Then
            'In Grace Period but After Cut Off 
            If ContractCust = True Then
                ' After the cut-off on the due date, one full day's price is charged: the plan
                ' price, or the rental cost when no plan price is found.
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If

            Else
                LateFee = PrepaidAmount
            End If
        ElseIf DaysOverdue > 0 And CurrentTime <= CutOffTime And CurrentDate > DueDate Then
            'Past Grace Period But In CutOFF
            If ContractCust = True Then
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If
            Else
                LateFee = PrepaidAmount
            End If
            ' Overdue but at or before the cut-off: only the days counted so far are charged. For
            ' example, with cost 15, due Monday and returned Wednesday at 10:00 with a 12:00
            ' cut-off, the item is 2 days overdue, giving 30.
            LateFee = LateFee * DaysOverdue
        ElseIf DaysOverdue > 0 And CurrentTime > CutOffTime And CurrentDate > DueDate Then
            'Past Grace and Cutoff
            If ContractCust = True Then
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If

            Else
                LateFee = PrepaidAmount
            End If
            ' After the cut-off the current day counts too: the same Wednesday return at 13:00
            ' gives (2 + 1) × 15 = 45.
            LateFee = LateFee * (DaysOverdue + 1)
        Else
            ' Not yet due, or due today but before LateTime: no fee.
            LateFee = 0
        End If
        Return LateFee


    End Function

    ''' <summary>
    ''' Looks up the customer's plan price for the category by joining the customer to their
    ''' contract plan items. When no row matches, ExecuteScalar returns Nothing, which converts to 0
    ''' here, and LateFeeAmount then falls back to the rental cost.
    ''' </summary>
    Private Function GetContractPrice(ByRef CustRef As String, ByRef CategoryID As String) As Double
        '------------------------------------------------------------
        'Purpose:    Gets the rentalprice for a contract customer from his rental plan.
        '------------------------------------------------------------
        GetContractPrice = Nothing
        Dim Qry As String
        Qry = "SELECT VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE " & _
        " FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PLAN_ITEMS ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLAN_ITEMS.PLAN_ID " & _
        " WHERE (VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID = " & CategoryID & " ) AND (VJ_CUSTOMERS.CUST_REF = " & CustRef & ")"

        Dim CustCmnd As New OleDbCommand(Qry, VJDBConn)
        GetContractPrice = CustCmnd.ExecuteScalar

    End Function 'GetContractPrice

    ''' <summary>
    ''' Returns True only when the tag's item row and at least one of its transaction rows are both
    ''' OUT. Otherwise it warns the user and sets the item's status to OUT if any transaction row
    ''' for the tag is still OUT, or IN if none is. It then returns False, so ReturnItem stops
    ''' without returning anything.
    ''' </summary>
    Private Function ConfirmTransaction(ByVal TagNo As String) As Boolean
        'Ensures that the current rental status of the item is the same as the status in the 
        ' related transactions
        Dim Qry As String
        Qry = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS " & _
        " FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID " & _
        " WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ?) AND ( VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS = 'OUT' ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )"

        Dim Cmnd As New OleDbDataAdapter(Qry, VJDBConn)
        Cmnd.SelectCommand.Parameters.AddWithValue("?", TagNo)
        Dim dts As New DataSet
        Cmnd.Fill(dts)

        If dts.Tables(0).Rows.Count > 0 Then
            Return True
        Else

            MessageBox.Show("The Rental status of this item does not match any transactions." _
            & vbNewLine & "Possible Cause: The rental status of the rental item or transaction was changed outside of Video Junky." _
            & vbNewLine & vbNewLine & "Video Junky will now attempt to correct this.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim Status As String = "IN"
            Qry = "SELECT VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS " & _
            " FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID " & _
            " WHERE (VJ_RENTAL_ITEMS.ITEM_REF = ? ) AND (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT')"

            Dim Cmd As New OleDbDataAdapter(Qry, VJDBConn)
            Cmd.SelectCommand.Parameters.AddWithValue("?", TagNo)
            Dim dtset As New DataSet
            Cmd.Fill(dtset)

            If dtset.Tables(0).Rows.Count > 0 Then
                Status = "OUT"
            Else
                Status = "IN"
            End If

            ' Status can only be IN or OUT at this point, so it goes into the text while the tag
            ' stays a parameter.
            Qry = "UPDATE VJ_RENTAL_ITEMS SET ITEM_RENTL_STATUS = '" & Status & "' WHERE ITEM_REF = ? "
            Dim cmnd1 As New OleDbCommand(Qry, VJDBConn)
            cmnd1.Parameters.AddWithValue("?", TagNo)
            Dim i As Short = cmnd1.ExecuteNonQuery()
            Return False
        End If


    End Function


    ''' <summary>
    ''' Checks in the item with the given tag: it validates the item, works out and confirms any
    ''' late fee, and records the return in one database transaction. It then refreshes the customer
    ''' panel and passes the tag on to AddItem.
    ''' </summary>
    Private Sub ReturnItem(ByVal TagNo As String)
        'Will return the specified item and add this transaction to the database.
        'Item ID With Tag No Rent Status Of Out

        WaitCursor()
       
        ' Errors outside the database transaction, such as a null column failing a CStr or CDbl
        ' conversion, are reported through AppErrors instead of reaching the caller.
        Try

        Dim Qry As String
        Qry = "SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, " & _
        "VJ_RENTAL_ITEM_HEADER.TITLE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, " & _
        "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE AS DATE_RENTED, " & _
        "VJ_RENTAL_CATEGORIES.LATE_FEE, VJ_RENTAL_CATEGORIES.LATE_TIME, VJ_RENTAL_CATEGORIES.RETURN_CUTOFF_TIME, " & _
        "VJ_RENTAL_CATEGORIES.RENTL_COST, VJ_CUSTOMERS.CONTRCT_CUST, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
        "VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.ACC_BAL, VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, " & _
        "VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
        "VJ_RENTAL_ITEM_HEADER.CATEGORY_ID" & _
        " FROM (VJ_CUSTOMERS INNER JOIN VJ_RENTAL_TRANS_HEADER ON VJ_CUSTOMERS.CUST_REF = VJ_RENTAL_TRANS_HEADER.CUST_REF)" & _
        " INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID)" & _
        " INNER JOIN (VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RENTAL_TRANS_ITEMS.ITEM_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
        " WHERE (((VJ_RENTAL_ITEMS.ITEM_REF)=?) AND ((VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS)='OUT'))"

        ''''Overview of what is happening above:
        ''''Joins all the relevent tables for rental items also checks for the following:
        ''''Is the item in the rental transaction 'out'
        ''''Is the item in the rental item table 'out'

        If ConfirmTransaction(TagNo) Then 'This is a check to see that the transaction of the item status
        ' matches that of the status in the rental items table. Prevents the viewing of an item specified by id and tag no in the latter.
        ' Rather, it only displays the item when all conditions above are met. It checks for concurrency
        Dim Cmnd As New OleDbDataAdapter(Qry, VJDBConn)
        ' OLE DB uses positional ? parameters, so the tag fills the single placeholder in the
        ' WHERE clause.
        Cmnd.SelectCommand.Parameters.AddWithValue("?", TagNo)
        Dim RentOutItem As New DataSet
        Cmnd.Fill(RentOutItem)
        ' Only the first row is read, even if several transaction rows for this tag are OUT.
        If RentOutItem.Tables(0).Rows.Count > 0 Then
            Dim ItemName As String
            Dim ItemID As Integer
            Dim CustRef As Integer
            Dim RentoutTransID As Integer
            Dim CategoryID As Integer
            Dim LateFeeRate As Double
            Dim LateFee As Double
            Dim LateTime As Date
            Dim CutOffTime As Date
            Dim CustomerName As String
            Dim DueDate As Date
            Dim DateRented As Date
            Dim ItemTitle As String
            Dim Cost As Double
            Dim ContractCust As Boolean
            Dim CustAccBal As Double
            Dim ItemIncomeTotal As Double


            ItemName = CStr(RentOutItem.Tables(0).Rows(0)("ITEM_TYPE"))
            ItemID = CInt(RentOutItem.Tables(0).Rows(0)("ITEM_ID"))
            RentoutTransID = CInt(RentOutItem.Tables(0).Rows(0)("RENTAL_TRANS_ID"))
            LateFeeRate = CDbl(RentOutItem.Tables(0).Rows(0)("LATE_FEE"))
            ' The late and cut-off times are reduced to a time of day, and the dates below to
            ' midnight, matching how LateFeeAmount builds its own current time and date.
            LateTime = CDate(FormatDateTime(CDate(RentOutItem.Tables(0).Rows(0)("LATE_TIME")), DateFormat.ShortTime))
            CutOffTime = CDate(FormatDateTime(CDate(RentOutItem.Tables(0).Rows(0)("RETURN_CUTOFF_TIME")), DateFormat.ShortTime))
            CustomerName = CStr(RentOutItem.Tables(0).Rows(0)("CUST_NAME") & " " & RentOutItem.Tables(0).Rows(0)("CUST_SURNAME"))
            DueDate = CDate(FormatDateTime(CDate(RentOutItem.Tables(0).Rows(0)("RENTL_DUE_DTE")), DateFormat.ShortDate))
            DateRented = CDate(FormatDateTime(CDate(RentOutItem.Tables(0).Rows(0)("DATE_RENTED")), DateFormat.ShortDate))
            ItemTitle = CStr(RentOutItem.Tables(0).Rows(0)("TITLE"))
            CustRef = CInt(RentOutItem.Tables(0).Rows(0)("CUST_REF"))
            CategoryID = CInt(RentOutItem.Tables(0).Rows(0)("CATEGORY_ID"))
            Cost = CDbl(RentOutItem.Tables(0).Rows(0)("RENTL_COST")) 'associated cost bound to rentl_id
            ContractCust = CBool(RentOutItem.Tables(0).Rows(0)("CONTRCT_CUST"))
            CustAccBal = CDbl(RentOutItem.Tables(0).Rows(0)("ACC_BAL"))
            ItemIncomeTotal = CDbl(RentOutItem.Tables(0).Rows(0)("TOTAL_INCOME"))


            ' Cost is passed as the prepaid amount used for per-day pricing.
            LateFee = LateFeeAmount(ContractCust, CategoryID, Cost, LateFeeRate, LateTime, CutOffTime, DateRented, DueDate, CustRef)


            ' A remark left on the rental header is shown before any fee prompt, so the user sees
            ' it first.
            If SubMain.NullHelper(RentOutItem.Tables(0).Rows(0)("RETURN_REMARKS")) <> "" Then
                MessageBox.Show("A return Comment has been logged." & vbNewLine & vbNewLine & _
                "Comment :" & SubMain.NullHelper(RentOutItem.Tables(0).Rows(0)("RETURN_REMARKS")) & vbNewLine & vbNewLine, _
                "Video Junky: Return Comment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If LateFee > 0 Then
                ' Yes keeps the fee; No waives it and still completes the return; Cancel leaves
                ' the item out with nothing written.
                Select Case MessageBox.Show("This item was returned late!" & _
                                           vbNewLine & "Rented by: " & CustomerName & _
                                           vbNewLine & "Title: " & ItemTitle & ", Rented On " & CStr(DateRented) & " and the due date was " & _
                                           CStr(DueDate) & _
                                           vbNewLine & "Late Fee: " & _
                                           FormatCurrency(LateFee, 2) & _
                                           vbNewLine & vbNewLine & _
                                           "Would you like to fine this customer?", "Late Return", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

                    Case Windows.Forms.DialogResult.Yes
                        LateFee = LateFee

                    Case Windows.Forms.DialogResult.No
                        LateFee = 0
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                End Select
            End If


            ' Every write below shares this transaction, so the status, income, balance and fine
            ' changes are committed or rolled back together. Each command is given the transaction
            ' explicitly, because OLE DB rejects commands without it while a transaction is
            ' pending on the connection.
            Dim transact As OleDbTransaction = VJDBConn.BeginTransaction
            Try

                ' Marks this transaction line as returned and stores the fee charged, which is 0
                ' when waived or not late. Numbers are written with the invariant culture, so the
                ' SQL always gets a dot as the decimal separator.
                Qry = "UPDATE VJ_RENTAL_TRANS_ITEMS SET " & _
                " RENTL_STATUS = 'IN', RETURN_DTE = '" & Now() & "', LATE_FEE = " & LateFee.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE (ITEM_ID = " & ItemID & ") AND (RENTAL_TRANS_ID = " & RentoutTransID & ")"
                Dim UpdateCmnd As New OleDbCommand(Qry, VJDBConn)
                UpdateCmnd.Transaction = transact
                Dim done As Short = UpdateCmnd.ExecuteNonQuery

                ' Only contract customers' fees are added to the item's income here; for other
                ' customers the income is written back as read.
                If ContractCust = True Then
                    ItemIncomeTotal = ItemIncomeTotal + LateFee 'Update TOTAL_INCOME in VJ_RENTAL_ITEMS table
                Else
                    ItemIncomeTotal = ItemIncomeTotal
                End If

                ' Sets the item itself back to IN, keeping it in step with the transaction line
                ' for ConfirmTransaction's next check.
                Qry = "UPDATE VJ_RENTAL_ITEMS SET " & _
                " ITEM_RENTL_STATUS = 'IN', TOTAL_INCOME = " & ItemIncomeTotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & _
                " WHERE (ITEM_REF = ?)"

                Dim Cmnd1 As New OleDbCommand(Qry, VJDBConn)
                Cmnd1.Parameters.AddWithValue("?", TagNo)
                Cmnd1.Transaction = transact
                done += Cmnd1.ExecuteNonQuery

               


                If LateFee > 0 Then

                    ' The fee is debited from the balance read at the start; for example, a
                    ' balance of 20 and a fee of 45 gives -25.
                    Dim AccBalLateFee As Double = CustAccBal - LateFee

                    Qry = "UPDATE VJ_CUSTOMERS SET " & _
                    " ACC_BAL = " & AccBalLateFee.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                    " WHERE (CUST_REF = " & CustRef & ")"

                    Dim Cmnd2 As New OleDbCommand(Qry, VJDBConn)
                    Cmnd2.Transaction = transact
                    done += Cmnd2.ExecuteNonQuery

                    'insert fine to fines table in VJ_RENTAL_TRANS_FINES
                    If ContractCust = True Then
                        ' Contract customers' fines are stored as already paid, with a paid date;
                        ' other customers' fines stay unpaid.
                        Qry = "INSERT INTO VJ_RENTAL_TRANS_FINES " & _
                                "(CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID, PAID_DATE) " & _
                                "VALUES (" & CustRef & "," & RentoutTransID & "," & ItemID & "," & LateFee.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",?,?,TRUE, '" & Format(Now, "dd/MM/yy HH:mm") & "')"

                    Else
                        Qry = "INSERT INTO VJ_RENTAL_TRANS_FINES " & _
                                "(CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID) " & _
                                "VALUES (" & CustRef & "," & RentoutTransID & "," & ItemID & "," & LateFee.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",?,?,FALSE)"
                    End If

                    Dim Cmnd4 As New OleDbCommand(Qry, VJDBConn)
                    ' The two ? placeholders are filled in order: the reason text, then the
                    ' current user as LAST_UPD_PSN.
                    Cmnd4.Parameters.AddWithValue("?", ItemTitle & " returned late on " & Format(Now, "dd/MM/yy HH:mm"))
                    Cmnd4.Parameters.AddWithValue("?", CurrUser)
                    Cmnd4.Transaction = transact
                    done += Cmnd4.ExecuteNonQuery

                End If

                transact.Commit()

                MessageBox.Show("Rental item return successfully!", "Video Junky: New Rental Transaction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' Rolling back undoes every statement above, so a failure partway leaves the item
                ' OUT and the balance untouched.
                transact.Rollback()
                Call SubMain.AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Returning A Rented Item", Me.Name.ToString)
            End Try
            'update item count display
            If CustRef = Me.CustRef Then
                ' Only refreshes the overview when the returned item belongs to the customer this
                ' form is showing; the local CustRef hides the form's own, hence Me.CustRef.
                GetCustDetails(Me.CustRef) 'Update Customer Overview Database
            End If

            ' Reached whether the transaction committed or was rolled back, because the inner
            ' Catch handles the database error.
            AddItem(TagNo)
        End If
        End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Returning A Rental", Me.Name.ToString)
        End Try

    End Sub 'ReturnItem

#End Region

End Class 'frmRental_Trans_NewRentout
