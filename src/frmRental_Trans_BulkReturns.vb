' Lets staff return many rented items at once from a list of everything still out. On load the
' form reads every rental line with status OUT. It works out a late fee for each line from the
' category's late time, cut-off time and rental cost, or from the customer's contract price, and
' fills a checkable ListView whose columns the other handlers read by index. Rows are ticked by
' scanning a tag or by selecting all, and the late fee box can override the fee of the selected
' row, writing the new value back into that row's fee column. Returning runs one database
' transaction per ticked row and then reloads the list.
Option Explicit On 

Imports System.Data.OleDb
Public Class frmRental_Trans_BulkReturns

    ''' <summary>
    ''' Index of the ListView row whose fee column the late fee box edits; -1 means no row, which
    ''' stops tbxLateFee_TextChanged from writing anywhere.
    ''' </summary>
    Private LineNo As Integer = -1
    ''' <summary>
    ''' Holds the fee while the late fee box is cleared on entry, so it can be restored on leave if
    ''' nothing numeric was typed.
    ''' </summary>
    Private tempval As Double
    Private DayDiff As Integer

    ''' <summary>
    ''' The colour scheme is applied before the list is loaded, and the selected-items counter
    ''' starts at zero.
    ''' </summary>
    Private Sub frmRental_Trans_BulkReturns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()

        lblSelectedItems.Text = 0

        Call LoadItemsOut()

    End Sub

    Private Sub frmRental_Trans_BulkReturns_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

#Region "Colour Scheme"

    ''' <summary>
    ''' Applies colours from the Video_Junky.config file in the application folder, and only when
    ''' EnableColourScheme reads exactly "TRUE". Colour strings go through ColorTranslator.FromHtml,
    ''' so they must be HTML colour names or hex values. A bad value throws and is reported through
    ''' AppErrors, and any colours already set stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim ConfigFile As New clsConfigSettingClass
            Dim txtBox As Control
            Dim BlendSetting As String


            ConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If ConfigFile.MyGet("EnableColourScheme") = "TRUE" Then
                If ConfigFile.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Every control placed directly on BlendPanel1 gets the font colour, whatever its
                ' type.
                For Each txtBox In BlendPanel1.Controls
                    txtBox.ForeColor = System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("FontColour"))
                Next
                BlendSetting = ConfigFile.MyGet("BlendDir")
                ' Any BlendDir value other than these four leaves the panel's current blend
                ' unchanged.
                If BlendSetting = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendSetting = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendSetting = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendSetting = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString())
        End Try
    End Sub

#End Region

#Region "Fine Management"

    ''' <summary>
    ''' Looks up the price of a category in the customer's contract plan by joining the customer's
    ''' PLAN_ID to the plan items. Both string arguments are converted with CInt, so they must hold
    ''' whole numbers. When no row matches, ExecuteScalar returns Nothing, which converts to 0, and
    ''' callers treat 0 as having no contract price. The command has no transaction set, so it can
    ''' only run while none is pending on VJDBConn, as is the case from LoadItemsOut.
    ''' </summary>
    Private Function GetContractPrice(ByRef CustRef As String, ByRef CategoryID As String) As Double

        Dim ContractPrice As Double
        Dim mySQLCmd As OleDbCommand
        Dim sqlQuery As String

        sqlQuery = "SELECT VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE " & _
        " FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PLAN_ITEMS " & _
        "ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLAN_ITEMS.PLAN_ID " & _
        " WHERE (VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID = ? ) " & _
        "AND (VJ_CUSTOMERS.CUST_REF = ?)"

        mySQLCmd = New OleDbCommand(sqlQuery, VJDBConn)
        mySQLCmd.Parameters.AddWithValue("@CATEGORY_ID", CInt(CategoryID))
        mySQLCmd.Parameters.AddWithValue("@CUST_REF", CInt(CustRef))

        ContractPrice = mySQLCmd.ExecuteScalar
        Return ContractPrice

    End Function

    ''' <summary>
    ''' Works out one item's fee from two things: how the time of day now compares with the
    ''' category's late time and cut-off time, and how many whole days lie between the due date and
    ''' now. For contract customers the daily rate is their contract price when one exists.
    ''' Otherwise it is PrepaidAmount, which LoadItemsOut fills with the category's rental cost.
    ''' </summary>
    Private Function LateFeeAmount(ByVal ContractCust As Boolean, ByVal CategoryID As Integer, ByVal PrepaidAmount As Double, ByVal LateFee As Double, ByVal LateTime As Date, ByVal CutOffTime As Date, ByVal DateRented As Date, ByVal DueDate As Date, ByVal CustID As Integer) As Double

        Dim CurrentTime As Date
        Dim CurrentDate As Date
        Dim DayDiff As Integer

        ' Both values are rebuilt from formatted strings, so CurrentTime holds only a time of day
        ' and CurrentDate only a calendar date. This lets them compare directly with LateTime,
        ' CutOffTime and DueDate, which the caller builds the same way.
        CurrentTime = CDate(FormatDateTime(Now, DateFormat.ShortTime))
        CurrentDate = CDate(FormatDateTime(Now, DateFormat.ShortDate))

        DayDiff = DateDiff(DateInterval.Day, DueDate, Now)

        ' When the item is due today or later and comes back between the late time and the cut-off
        ' time, the category's flat late fee passed in is returned as it is.
        If CurrentTime >= LateTime And CurrentTime <= CutOffTime And DayDiff <= 0 And CurrentDate >= DueDate Then

            LateFee = LateFee

        ElseIf DayDiff = 0 And CurrentTime > CutOffTime And CurrentDate >= DueDate Then

            'Return Cut Off Time Late Fee

            If ContractCust = True Then

                ' Due today but returned after the cut-off time, so one day's rate is charged. For
                ' example, a cut-off of 18:00 and a return at 19:00 on the due date gives a fee
                ' equal to the contract price, or the rental cost when there is none.
                LateFee = GetContractPrice(CStr(CustID), CStr(CategoryID))

                ' A zero contract price means no plan row was found, so the rental cost is charged
                ' instead.
                If LateFee = 0 Then LateFee = PrepaidAmount

            Else

                LateFee = PrepaidAmount

            End If

        ElseIf (DayDiff > 0 And CurrentTime <= CutOffTime) And (CurrentDate > DueDate) Then

            ' Past due date

            If ContractCust = True Then

                'Fine amount for the first day late
                LateFee = GetContractPrice(CStr(CustID), CStr(CategoryID))

                If LateFee = 0 Then LateFee = PrepaidAmount

            Else

                'Fine amount for the first day late
                LateFee = PrepaidAmount

            End If

            ' Past the due date but before today's cut-off, each late day is charged once: three
            ' days late at a rate of 2.50 gives 7.50.
            LateFee = (LateFee * DayDiff)

        ElseIf (DayDiff > 0 And CurrentTime > CutOffTime) And (CurrentDate > DueDate) Then

            'Past due date

            If ContractCust = True Then

                'Fine amount for the first day late
                LateFee = GetContractPrice(CStr(CustID), CStr(CategoryID))

                If LateFee = 0 Then LateFee = PrepaidAmount

            Else

                'Fine amount for the first day late
                LateFee = PrepaidAmount

            End If

            ' Past the due date and after today's cut-off, today counts as one more day: three
            ' days late at 2.50 gives 2.50 × 4 = 10.00.
            LateFee = (LateFee * (DayDiff + 1))

        Else

            ' Every other case carries no fee, for example a return before the late time or before
            ' the due date.
            LateFee = 0
            'No late charges

        End If

        Return LateFee

    End Function

    ''' <summary>
    ''' Reads the customer's CONTRCT_CUST flag inside the caller's transaction. OleDb will not run a
    ''' command on a connection with a pending transaction unless the command is enrolled in that
    ''' transaction, which is why Transaction is set here. CustNum must convert with CInt.
    ''' </summary>
    Private Function IsCustomerOnContract(ByVal CustNum As String, ByRef Transaction As OleDbTransaction) As Boolean

        Dim mySQLCmd As OleDbCommand
        Dim ContractCust As Boolean

        mySQLCmd = New OleDbCommand("SELECT CONTRCT_CUST FROM VJ_CUSTOMERS WHERE (CUST_REF = ? )", VJDBConn)
        mySQLCmd.Parameters.AddWithValue("@CUST_REF", CInt(CustNum))
        mySQLCmd.Transaction = Transaction
        ContractCust = mySQLCmd.ExecuteScalar

        Return ContractCust

    End Function

    ''' <summary>
    ''' Reads the current account balance inside the same transaction as the update that follows in
    ''' ReturnItem, so the read and the write commit or roll back together.
    ''' </summary>
    Private Function CustomerBal(ByVal CustRef As String, ByRef MyTransaction As OleDbTransaction) As Double
        Dim mySQLCmd As OleDbCommand
        Dim AccBal As Double

        mySQLCmd = New OleDbCommand("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE (CUST_REF = ? )", VJDBConn)
        mySQLCmd.Parameters.AddWithValue("@CUST_REF", CInt(CustRef))
        mySQLCmd.Transaction = MyTransaction
        AccBal = mySQLCmd.ExecuteScalar

        Return AccBal

    End Function

    ''' <summary>
    ''' Reads the running income total of the item identified by its tag (ITEM_REF), inside the
    ''' caller's transaction. ReturnItem may add the fee to it before writing it back.
    ''' </summary>
    Private Function TotalIncome(ByVal TagNo As String, ByRef MyTransaction As OleDbTransaction) As Double

        Dim mySQLCmd As OleDbCommand
        Dim TotalInc As Double

        mySQLCmd = New OleDbCommand("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE (ITEM_REF = ? )", VJDBConn)
        mySQLCmd.Parameters.AddWithValue("@ITEM_REF", TagNo)
        mySQLCmd.Transaction = MyTransaction
        TotalInc = mySQLCmd.ExecuteScalar

        Return TotalInc

    End Function

#End Region

#Region "Return Rentals"

    ''' <summary>
    ''' Records the return of one item as a single transaction. The rental line is marked IN with
    ''' the return time and the fee, and the item is marked IN with its income total written back.
    ''' When the fee is positive, the fee is also taken off the customer's balance and a fine row is
    ''' inserted. A failure at any step rolls all of these back and is reported, and the caller
    ''' carries on with its next row.
    ''' </summary>
    Private Sub ReturnItem(ByVal TagNo As String, ByVal LateFee As Double, ByVal CustId As Integer, ByVal RentlId As Integer, ByVal ItemId As Integer, ByVal Title As String)

        Try


            Dim mySqlTransaction1 As OleDbTransaction
            Dim ContractCust As Boolean
            Dim mySQLCmd, MyUpdCmd As OleDbCommand
            Dim NoOfRecSaved As Short
            Dim TotalIncAmnt As Double
            Dim sqlQuery As String
            Dim mySQLCmd1, mysqlCmd2 As OleDbCommand
            Dim CustBal As Double

            ' An empty tag stops the return before any transaction starts and asks for the tag.
            If TagNo = "" Then

                tbxTagNo.Focus()
                BallonError("Missing Info", "Please enter / scan the tag number.", tbxTagNo)
                Exit Sub
            End If


            'Add Individual Customer Fine
            mySqlTransaction1 = VJDBConn.BeginTransaction

            Try

                ' OleDb binds ? placeholders by position, not by name, so the parameters below
                ' must be added in the same order as the placeholders appear.
                sqlQuery = "UPDATE VJ_RENTAL_TRANS_ITEMS SET  RENTL_STATUS = 'IN', RETURN_DTE = ?" & _
                ", LATE_FEE = ?" & _
                " WHERE (ITEM_ID = ?) AND (RENTAL_TRANS_ID = ?)"

                MyUpdCmd = New OleDbCommand(sqlQuery, VJDBConn)
                MyUpdCmd.Parameters.AddWithValue("@RETURN_DTE", CStr(Now))
                MyUpdCmd.Parameters.AddWithValue("@LATE_FEE", LateFee)
                MyUpdCmd.Parameters.AddWithValue("@ITEM_ID", ItemId)
                MyUpdCmd.Parameters.AddWithValue("@RENTAL_TRANS_ID", RentlId)
                MyUpdCmd.Transaction = mySqlTransaction1

                NoOfRecSaved = MyUpdCmd.ExecuteNonQuery

                ' The contract flag decides both whether the fee counts as item income straight
                ' away and whether the fine is recorded as already paid.
                ContractCust = IsCustomerOnContract(CStr(CustId), mySqlTransaction1)

                ' For contract customers the fee is added to the item's income at once. For other
                ' customers the income is written back unchanged.
                If ContractCust = True Then

                    TotalIncAmnt = TotalIncome(TagNo, mySqlTransaction1) + LateFee

                Else

                    TotalIncAmnt = TotalIncome(TagNo, mySqlTransaction1)

                End If

                sqlQuery = "UPDATE VJ_RENTAL_ITEMS SET  ITEM_RENTL_STATUS = 'IN', TOTAL_INCOME = ?  WHERE (ITEM_REF = ?)"

                mySQLCmd = New OleDbCommand(sqlQuery, VJDBConn)
                mySQLCmd.Parameters.AddWithValue("@TOTAL_INCOME", TotalIncAmnt)
                mySQLCmd.Parameters.AddWithValue("@ITEM_REF", TagNo)
                mySQLCmd.Transaction = mySqlTransaction1

                NoOfRecSaved = NoOfRecSaved + mySQLCmd.ExecuteNonQuery

                'Update the customers balance if Fine amount > 0
                If LateFee > 0 Then
                    ' The fee is subtracted from the stored balance, so a balance of 10.00 and a
                    ' fee of 3.50 leaves 6.50.
                    CustBal = CustomerBal(CStr(CustId), mySqlTransaction1) - LateFee

                    sqlQuery = "UPDATE VJ_CUSTOMERS SET  ACC_BAL = ? WHERE (CUST_REF = ?)"

                    mySQLCmd1 = New OleDbCommand(sqlQuery, VJDBConn)
                    mySQLCmd1.Parameters.AddWithValue("@ACC_BAL", CustBal)
                    mySQLCmd1.Parameters.AddWithValue("@CUST_REF", CustId)
                    mySQLCmd1.Transaction = mySqlTransaction1

                    NoOfRecSaved = NoOfRecSaved + mySQLCmd1.ExecuteNonQuery

                    ' Fines for non-contract customers are inserted as unpaid. Fines for contract
                    ' customers are inserted as paid, with an extra placeholder for PAID_DATE.
                    If ContractCust = False Then

                        sqlQuery = "INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID) VALUES (" & _
                            "?,?,?,?,?,?,False)"

                    Else
                        sqlQuery = "INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID, PAID_DATE) VALUES (" & _
                            "?,?,?,?,?,?,TRUE, ?)"
                    End If

                    mysqlCmd2 = New OleDbCommand(sqlQuery, VJDBConn)
                    mysqlCmd2.Parameters.AddWithValue("@CUST_REF", CustId)
                    mysqlCmd2.Parameters.AddWithValue("@RENTL_TRANS_ID", RentlId)
                    mysqlCmd2.Parameters.AddWithValue("@ITEM_ID", ItemId)
                    mysqlCmd2.Parameters.AddWithValue("@FINE_AMNT", LateFee)
                    mysqlCmd2.Parameters.AddWithValue("@REASON", Title & " returned late on " & Format(Now, "dd/MM/yy HH:mm"))
                    mysqlCmd2.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser & "")
                    ' This parameter is added only for the contract form of the insert, so the
                    ' parameter count matches that statement's seven placeholders against the
                    ' other form's six.
                    If ContractCust = True Then
                        mysqlCmd2.Parameters.AddWithValue("@PAID_DATE", Format(Now, "dd/MM/yy HH:mm"))
                    End If
                    mysqlCmd2.Transaction = mySqlTransaction1

                    NoOfRecSaved = NoOfRecSaved + mysqlCmd2.ExecuteNonQuery

                End If

                ' The commit is reached only after every statement above has succeeded. The outer
                ' Try catches anything thrown before the transaction begins.
                mySqlTransaction1.Commit()

            Catch ex As Exception

                ' Rolls back every change made so far for this item.
                mySqlTransaction1.Rollback()
                Call AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Returning Rental", Me.Name.ToString())

            End Try

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Returning Rental", Me.Name.ToString())
        End Try

    End Sub

#End Region

#Region "loaditemso you click"

    ''' <summary>
    ''' Rebuilds the list of outstanding items from every rental line still marked OUT, joining
    ''' customers, transaction headers, items, item headers and categories. Each row becomes a
    ''' ListView item with these columns in order: item type, tag, title, customer name, date
    ''' rented, due date, current time, days overdue, late fee, customer ref, balance, transaction
    ''' id and item id. Other handlers read columns 1, 2, 8, 9, 11 and 12 by index, so the order of
    ''' the SubItems.Add calls must stay as it is.
    ''' </summary>
    Private Sub LoadItemsOut()

        Try

            Dim mySQLAdptr As OleDbDataAdapter
            Dim mySQLCmd As String
            Dim DatSte2 As DataSet
            Dim ctr As Integer
            Dim LateFee As Double

            lstviewRentals.Items.Clear()
            ' The row index is reset because the old rows are gone, and a stale index would let
            ' the fee box write into a new row.
            LineNo = -1

            mySQLCmd = "SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_CUSTOMERS.CUST_NAME, " & _
            "VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE AS DATE_RENTED, " & _
            "VJ_RENTAL_CATEGORIES.LATE_FEE, VJ_RENTAL_CATEGORIES.LATE_TIME, VJ_RENTAL_CATEGORIES.RETURN_CUTOFF_TIME, " & _
            "VJ_RENTAL_CATEGORIES.RENTL_COST, VJ_CUSTOMERS.CONTRCT_CUST, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_CUSTOMERS.CUST_REF, " & _
            "VJ_CUSTOMERS.ACC_BAL, VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
            "VJ_RENTAL_ITEM_HEADER.CATEGORY_ID FROM (VJ_CUSTOMERS INNER JOIN VJ_RENTAL_TRANS_HEADER " & _
            "ON VJ_CUSTOMERS.CUST_REF = VJ_RENTAL_TRANS_HEADER.CUST_REF) INNER JOIN ((VJ_RENTAL_ITEM_HEADER " & _
            "INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) " & _
            "INNER JOIN (VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RENTAL_TRANS_ITEMS.ITEM_ID) " & _
            "ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) " & _
            "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
            " WHERE (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT')"

            mySQLAdptr = New OleDbDataAdapter(mySQLCmd, VJDBConn)
            DatSte2 = New DataSet()

            mySQLAdptr.Fill(DatSte2)

            If DatSte2.Tables(0).Rows.Count > 0 Then
                ' Items are added in the same order as the data rows, so Items(ctr) is always the
                ' item just added for row ctr.
                For ctr = 0 To DatSte2.Tables(0).Rows.Count - 1

                    lstviewRentals.Items.Add(DatSte2.Tables(0).Rows(ctr)("ITEM_TYPE"))
                    lstviewRentals.Items(ctr).SubItems.Add(DatSte2.Tables(0).Rows(ctr)("ITEM_REF"))
                    lstviewRentals.Items(ctr).SubItems.Add(DatSte2.Tables(0).Rows(ctr)("TITLE"))
                    lstviewRentals.Items(ctr).SubItems.Add(DatSte2.Tables(0).Rows(ctr)("CUST_NAME") & " " & DatSte2.Tables(0).Rows(ctr)("CUST_SURNAME"))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("DATE_RENTED"), DateFormat.ShortDate))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("RENTL_DUE_DTE"), DateFormat.ShortDate))
                    lstviewRentals.Items(ctr).SubItems.Add(Format(Now, "dd/MM/yy HH:mm"))
                    ' This is calculated from the due-date value and the current time.
                    lstviewRentals.Items(ctr).SubItems.Add(DateDiff(DateInterval.Day, CDate(DatSte2.Tables(0).Rows(ctr)("RENTL_DUE_DTE")), Now))

                    'Calculate Late Fees
                    LateFee = LateFeeAmount(CBool(DatSte2.Tables(0).Rows(ctr)("CONTRCT_CUST")), CInt(DatSte2.Tables(0).Rows(ctr)("CATEGORY_ID")), CDbl(DatSte2.Tables(0).Rows(ctr)("RENTL_COST")), CDbl(DatSte2.Tables(0).Rows(ctr)("LATE_FEE")), CDate(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("LATE_TIME"), DateFormat.ShortTime)), CDate(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("RETURN_CUTOFF_TIME"), DateFormat.ShortTime)), CDate(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("DATE_RENTED"), DateFormat.ShortDate)), CDate(FormatDateTime(DatSte2.Tables(0).Rows(ctr)("RENTL_DUE_DTE"), DateFormat.ShortDate)), CInt(DatSte2.Tables(0).Rows(ctr)("CUST_REF")))


                    ' The computed fee goes into column 8 as currency text. This is the text the
                    ' fee box edits and the value ReturnItem later receives through CDbl.
                    lstviewRentals.Items(ctr).SubItems.Add(FormatCurrency(LateFee, 2))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatCurrency(DatSte2.Tables(0).Rows(ctr)("CUST_REF"), 2))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatCurrency(DatSte2.Tables(0).Rows(ctr)("ACC_BAL"), 2))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatCurrency(DatSte2.Tables(0).Rows(ctr)("RENTAL_TRANS_ID"), 2))
                    lstviewRentals.Items(ctr).SubItems.Add(FormatCurrency(DatSte2.Tables(0).Rows(ctr)("ITEM_ID"), 2))

                Next ctr
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Load Items Out", Me.Name.ToString())
        End Try

    End Sub

#End Region

#Region "selectall"

    ''' <summary>
    ''' Ticks or unticks every row, using the button's caption to decide which. Each change raises
    ''' lstviewRentals_ItemCheck, which keeps the selected-count label in step.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAll.Click

        If lstviewRentals.Items.Count > 0 Then

            Dim ctr As Integer

            'Process items in the listview  control
            If cmdSelectAll.Text = "Select All" Then
                For ctr = 0 To lstviewRentals.Items.Count - 1
                    lstviewRentals.Items.Item(ctr).Checked = True
                Next ctr
                cmdSelectAll.Text = "Un-Select All"
            Else
                For ctr = 0 To lstviewRentals.Items.Count - 1
                    lstviewRentals.Items.Item(ctr).Checked = False
                Next ctr
                cmdSelectAll.Text = "Select All"
            End If

        End If

    End Sub

#End Region


    ''' <summary>
    ''' Loads the selected row's fee into the fee box. LineNo is cleared first because setting the
    ''' text raises tbxLateFee_TextChanged, which would otherwise copy this fee into the previously
    ''' selected row. Only after that is LineNo pointed at the new row.
    ''' </summary>
    Private Sub lstviewRentals_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentals.SelectedIndexChanged

        If lstviewRentals.SelectedItems.Count > 0 Then
            LineNo = -1
            tbxLateFee.Text = lstviewRentals.SelectedItems(0).SubItems(8).Text
            LineNo = lstviewRentals.SelectedItems(0).Index
        End If

    End Sub

    ''' <summary>
    ''' Copies each numeric value typed into the fee box straight into column 8 of the row at
    ''' LineNo, as currency. Non-numeric text, such as the empty box left by tbxLateFee_Enter,
    ''' leaves the row unchanged.
    ''' </summary>
    Private Sub tbxLateFee_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxLateFee.TextChanged

        'If the line number is not -1 then the value that was typed into the dollar box
        'for that particular line will be placed in the dollar box

        If LineNo >= 0 And LineNo < lstviewRentals.Items.Count Then
            If IsNumeric(tbxLateFee.Text) = True Then
                lstviewRentals.Items(LineNo).SubItems(8).Text = FormatCurrency(tbxLateFee.Text, 2, TriState.UseDefault)
            End If
        End If


    End Sub

#Region "data enter"
    ''' <summary>
    ''' Formats a numeric entry as currency when the box is validated. Non-numeric text is left for
    ''' tbxLateFee_Leave to replace.
    ''' </summary>
    Private Sub tbxLateFee_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxLateFee.Validating

        Try

            If IsNumeric(tbxLateFee.Text) = True Then
                tbxLateFee.Text = FormatCurrency(tbxLateFee.Text, 2, TriState.UseDefault)
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee", Me.Name.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Saves the current fee in tempval and clears the box so a fresh amount can be typed. Clearing
    ''' raises TextChanged with empty text, which leaves the row untouched.
    ''' </summary>
    Private Sub tbxLateFee_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Enter

        Try

            If IsNumeric(tbxLateFee.Text) = True Then
                tempval = CDbl(tbxLateFee.Text)
            End If

            tbxLateFee.Text = ""

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' An empty or non-numeric entry puts back the fee saved on entry. For example, entering a box
    ''' that shows 5.00 and leaving it blank restores 5.00.
    ''' </summary>
    Private Sub tbxLateFee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Leave

        Try

            If tbxLateFee.Text = "" Or IsNumeric(tbxLateFee.Text) = False Then
                tbxLateFee.Text = FormatCurrency(tempval, 2, TriState.UseDefault)
            Else
                tbxLateFee.Text = FormatCurrency(tbxLateFee.Text, 2, TriState.UseDefault)
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee", Me.Name.ToString())
        End Try
    End Sub
#End Region


#Region "tickitem"

    ''' <summary>
    ''' Ticks every row whose tag column matches the scanned tag, ignoring case, then clears the tag
    ''' box for the next scan and refreshes the selected count. A tag with no match shows a balloon
    ''' message and leaves all check boxes as they were.
    ''' </summary>
    Private Sub cmdTickItem_Click() Handles cmdTickItem.Click

        If lstviewRentals.Items.Count = 0 Then Exit Sub

        Dim ctr As Integer
        Dim TagMatch As Boolean

        TagMatch = False

        'Process items in the listview  control
        For ctr = 0 To lstviewRentals.Items.Count - 1
            If UCase(lstviewRentals.Items.Item(ctr).SubItems.Item(1).Text) = UCase(tbxTagNo.Text) Then
                ' Turn On the Checkboxes
                lstviewRentals.Items.Item(ctr).Checked = True
                tbxTagNo.Text = ""
                tbxTagNo.Focus()
                TagMatch = True
                lblSelectedItems.Text = lstviewRentals.CheckedItems.Count()
            End If
        Next ctr

        If TagMatch = False Then

            BallonError("Tag Not Found", "This tag number is not in the returns list.", tbxTagNo)
            Exit Sub

        End If

    End Sub

#End Region

#Region "Return Item"
    ''' <summary>
    ''' Returns each ticked row by passing its tag, fee, customer ref, transaction id, item id and
    ''' title to ReturnItem. ReturnItem commits or rolls back each item on its own, so one failed
    ''' item does not undo the others. The list is then reloaded from the database, so returned
    ''' items drop off, and the counter and the select-all caption are reset.
    ''' </summary>
    Private Sub cmdReturnItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReturnItems.Click

        Dim ctr As Integer

        pgbar1.Visible = True
        pgbar1.Value = 0
        pgbar1.Step = 1
        ' The bar's maximum equals the row count, so it moves one step per row, whether the row is
        ' ticked or not.
        pgbar1.Maximum = lstviewRentals.Items.Count

        If lstviewRentals.Items.Count <> 0 Then

            For ctr = 0 To lstviewRentals.Items.Count - 1
                'If selected item is checked then process
                If lstviewRentals.Items.Item(ctr).Checked = True Then
                    ' The fee is read from the column text, so any override typed into the fee box
                    ' is the amount charged.
                    Call ReturnItem(lstviewRentals.Items(ctr).SubItems(1).Text, CDbl(lstviewRentals.Items(ctr).SubItems(8).Text), CInt(lstviewRentals.Items(ctr).SubItems(9).Text), CInt(lstviewRentals.Items(ctr).SubItems(11).Text), CInt(lstviewRentals.Items(ctr).SubItems(12).Text), lstviewRentals.Items(ctr).SubItems(2).Text)
                End If
                pgbar1.Value = ctr
            Next ctr

            Call LoadItemsOut()
            lblSelectedItems.Text = 0
            cmdSelectAll.Text = "Select All"
            pgbar1.Visible = False

        End If

    End Sub

#End Region

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so CheckedItems still holds the old count
    ''' and is adjusted by one. With two rows ticked, unticking one gives 2 - 1 = 1.
    ''' </summary>
    Private Sub lstviewRentals_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstviewRentals.ItemCheck

        If e.CurrentValue = CheckState.Checked Then
            lblSelectedItems.Text = lstviewRentals.CheckedItems.Count - 1
        Else
            lblSelectedItems.Text = lstviewRentals.CheckedItems.Count + 1
        End If

    End Sub

End Class
