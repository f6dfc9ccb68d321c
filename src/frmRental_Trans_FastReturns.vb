' Processes returns of rented items one at a time, entered or scanned by tag number, and lists
' each completed return on the form. ReturnItem drives the flow. ConfirmTransaction first checks
' that the tag exists and that both the item and its rental line read OUT, and it repairs the item
' status when they disagree. The rental row is then loaded, LateFeeAmount works out any fee (using
' GetContractPrice for contract customers), and the user decides whether to charge it. Every
' database write for one return uses the shared connection VJDBConn inside a single transaction,
' and the list, counter and tag box change only after that transaction commits.
Imports System.Runtime.InteropServices
Public Class frmRental_Trans_FastReturns
    Inherits System.Windows.Forms.Form

#Region "Windows Code"
    ''' <summary>
    ''' Win32 SendMessage import, used only by ScrollDown to send a scroll message straight to the
    ''' list view's window handle.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
#End Region

#Region "Form Load"
    Private Sub frmRental_Trans_BulkReturns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Frm As Form = Me
        StyleXP(Frm)
        SetColourScheme()
        ' The counter starts at zero and is later set to the number of rows in the list view, so
        ' it counts successful returns made since the form opened.
        lblReturnedItems.Text = 0
    End Sub
#End Region

#Region "Form Closing"
    Private Sub frmRental_Trans_BulkReturns_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
#End Region

#Region "Scrolling Procedures"
    ''' <summary>
    ''' Called after each new row is added, so the latest return is visible even when the list is
    ''' longer than the control; any failure is reported through AppErrors rather than interrupting
    ''' the return.
    ''' </summary>
    Private Sub ScrollDown()
        Try
            ' The WM_VSCROLL message constant
            Const WM_VSCROLL As Integer = &H115
            ' The SB_BOTTOM Scroll bar constant
            Const SB_BOTTOM As Integer = 3
            ' Scroll to the bottom of the ListView control
            SendMessage(Me.lstviewRentals.Handle, WM_VSCROLL, SB_BOTTOM, 0)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Scrolling down", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Set Colour Scheme"
    ''' <summary>
    ''' Reads appearance settings from the config file in the application's startup folder and
    ''' applies them only when EnableColourScheme is exactly "TRUE"; otherwise the designer colours
    ''' stay.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfigSettings As New clsConfigSettingClass
            Dim itm As Control
            With objConfigSettings    'Use "With" to avoid using the objConfigSettings object all the time.
                .DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
                If .MyGet("EnableColourScheme") = "TRUE" Then
                    ' The toolbar colour is applied only when CustomerToolBar is also "TRUE"; any
                    ' other value switches the custom background off.
                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        Me.CommandBar1.CustomBackground = True
                        Me.CommandBar1.EnableCustomize = True
                        Me.CommandBar1.BackColor = ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        Me.CommandBar1.CustomBackground = False
                    End If
                    ' Only the direct children of BlendPanel1 get the font colour; controls nested
                    ' deeper inside them are not visited.
                    For Each itm In BlendPanel1.Controls
                        itm.ForeColor = System.Drawing.ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next
                    ' A BlendDir value that matches none of the four cases leaves the panel's
                    ' existing blend in place.
                    Select Case .MyGet("BlendDir")
                        Case "Horizontal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "Vertical"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "ForwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "BackwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End Select
                    Me.Refresh()
                End If
            End With
        Catch ex As Exception
            ' A bad colour string or unreadable config file ends up here, so the form still opens
            ' with whatever styling was applied before the error.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the fee for one returned item by comparing the current date and time of day against
    ''' the due date, the category's late time and its cut-off time. LateFee is ByRef and is
    ''' overwritten, so the caller's variable also receives the result. The charge per day is the
    ''' contract plan price for contract customers when one exists, otherwise the category rental
    ''' cost.
    ''' </summary>
    Private Function LateFeeAmount(ByRef ContractCust As Boolean, ByRef CategoryID As Integer, ByRef PrepaidAmount As Double, ByRef LateFee As Double, ByRef LateTime As Date, ByRef CutOffTime As Date, ByRef DateRented As Date, ByRef DueDate As Date, ByRef CustID As Integer) As Double
        ' Formatting to a short time and converting back keeps only the time of day, on the same
        ' default date that LateTime and CutOffTime get from the same conversion in ReturnItem, so
        ' the comparisons below compare clock times only.
        Dim TimeNow As Date = FormatDateTime(Now, DateFormat.ShortTime)
        Dim DateNow As Date = FormatDateTime(Now, DateFormat.ShortDate)
        ' Calendar days from the due date to now: due on the 12th and returned on the 10th gives
        ' -2, which falls through to the no-charge branch.
        Dim Days As Integer = DateDiff(DateInterval.Day, DueDate, Now)
        ' Same-day window, for example late time 12:00 and cut-off 18:00 on the due date: a return
        ' at 13:00 gets the category LATE_FEE passed in, while a return at 11:00 matches no branch
        ' and costs nothing.
        If TimeNow >= LateTime And TimeNow <= CutOffTime And Days <= 0 And DateNow >= DueDate Then
            'Returned on the due date between the late time and the cut-off time: charge the category late fee
            LateFee = LateFee
        ElseIf Days = 0 And TimeNow > CutOffTime And DateNow >= DueDate Then
            'Returned on the due date after the cut-off time
            'So charge a prepaid amount
            If ContractCust = True Then
                ' GetContractPrice returns 0 when the customer's plan has no price for this
                ' category, and that zero is what triggers the fallback to the rental cost.
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If
            Else
                LateFee = PrepaidAmount
            End If
        ElseIf Days > 0 And TimeNow <= CutOffTime And DateNow > DueDate Then
            'Returned after the due date and before the cut-off time
            'So times the charge by the # of days late
            If ContractCust = True Then
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If
            Else
                LateFee = PrepaidAmount
            End If
            ' Returned before the cut-off on a later day charges one rate per day late; due on the
            ' 10th, back on the 11th at 09:00 with cut-off 12:00 and a rental cost of 5, the fee
            ' is 5 times 1.
            LateFee = LateFee * Days
        ElseIf Days > 0 And TimeNow > CutOffTime And DateNow > DueDate Then
            'Returned after the due date and after the cut-off time
            'So times the charge by the # of days late + 1
            If ContractCust = True Then
                LateFee = GetContractPrice(CustID, CategoryID)
                If LateFee = 0 Then
                    LateFee = PrepaidAmount
                End If
            Else
                LateFee = PrepaidAmount
            End If
            ' After the cut-off the day of return counts as one more day, so the multiplier is one
            ' more than Days.
            LateFee = LateFee * (Days + 1)
        Else
            'Return all other returns with no charge
            LateFee = 0
        End If
        Return LateFee
    End Function
    ''' <summary>
    ''' Looks up the contract plan's rental price for a customer and category, joining the customer
    ''' to its plan items through PLAN_ID.
    ''' </summary>
    Private Function GetContractPrice(ByRef CustRef As String, ByRef CategoryID As String) As Double
        Dim productPrice As Double
        Dim SQLPrice As String
        SQLPrice = String.Concat("SELECT VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE ", " FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PLAN_ITEMS ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLAN_ITEMS.PLAN_ID ", " WHERE (VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID = ? ) AND (VJ_CUSTOMERS.CUST_REF = ?)")
        Dim oCommand As New OleDb.OleDbCommand(SQLPrice, VJDBConn)
        oCommand.Parameters.AddWithValue("@CATEGORY_ID", CInt(CategoryID))
        ' OleDb binds the ? markers by position, so the parameters must be added in the order the
        ' placeholders appear (category first, then customer), whatever their names.
        oCommand.Parameters.AddWithValue("@CUST_REF", CInt(CustRef))
        ' When no plan row matches, ExecuteScalar returns Nothing, which becomes 0 in the Double,
        ' so the callers fall back to the rental cost.
        productPrice = oCommand.ExecuteScalar
        Return productPrice
    End Function

#Region "Confirm Transaction"
    ''' <summary>
    ''' Returns True only when the tag exists and the item and at least one rental line joined to it
    ''' are both OUT. When the tag exists but the statuses disagree, it shows a message, rewrites
    ''' the item status and returns False, so the return does not go ahead on this attempt. An
    ''' unknown tag shows a balloon and returns the default False.
    ''' </summary>
    Private Function ConfirmTransaction(ByVal TagNo As String) As Boolean
        'Check if tag number exist first. 
        Dim TagNoCountCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT Count(ITEM_ID) FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ? ", VJDBConn)
        TagNoCountCmd.Parameters.AddWithValue("@ITEM_REF", TagNo)
        Dim intCount As Integer
        intCount = TagNoCountCmd.ExecuteScalar
        ' The count is taken first so a tag that does not exist gets its own message, separate
        ' from an existing item whose status is out of step.
        If intCount > 0 Then
            Dim oRs1_MyDA As OleDb.OleDbDataAdapter
            Dim oRs1_MyDS As DataSet
            Dim oRs1_SQL As String
            oRs1_SQL = String.Concat("SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS ", " FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID ", " WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ?) AND ( VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS = 'OUT' ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )")
            oRs1_MyDA = New OleDb.OleDbDataAdapter(oRs1_SQL, VJDBConn)
            oRs1_MyDA.SelectCommand.Parameters.AddWithValue("@ITEM_REF", TagNo)
            oRs1_MyDS = New DataSet
            oRs1_MyDA.Fill(oRs1_MyDS)
            If oRs1_MyDS.Tables(0).Rows.Count > 0 Then
                Return True      'Transaction is confirmed. Return true to complete transaction
            Else               'Transaction not confirmed, fix it 
                MessageBox.Show("This Rental status of this item does not match any transactions." & vbCrLf & "Possible Cause: The rental status of the rental item or transaction was changed outside of Video Junky." & vbCrLf & vbCrLf & "Video Junky will now attempt to correct this.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                'correct the rental status of the item.
                Dim oRs2_MyDA As OleDb.OleDbDataAdapter
                Dim oRs2_MyDS As DataSet
                Dim t_strItemStts As String = "IN"
                ' The repair bases the item status on whether any rental line for this tag is
                ' still OUT, ignoring the item's own status, so a rescan after this correction can
                ' pass the check when such a line exists.
                oRs1_SQL = String.Concat("SELECT VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS ", " FROM VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID ", " WHERE (VJ_RENTAL_ITEMS.ITEM_REF = ? ) AND (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT')")
                oRs2_MyDA = New OleDb.OleDbDataAdapter(oRs1_SQL, VJDBConn)
                oRs2_MyDA.SelectCommand.Parameters.AddWithValue("@ITEM_REF", TagNo)
                oRs2_MyDS = New DataSet
                oRs2_MyDA.Fill(oRs2_MyDS)
                If oRs2_MyDS.Tables(0).Rows.Count > 0 Then
                    t_strItemStts = "OUT"
                Else
                    t_strItemStts = "IN"
                End If
                oRs1_SQL = "UPDATE VJ_RENTAL_ITEMS SET ITEM_RENTL_STATUS = ? WHERE ITEM_REF = ? "
                Dim oUpdate13 As New OleDb.OleDbCommand(oRs1_SQL, VJDBConn)
                oUpdate13.Parameters.AddWithValue("@ITEM_RENTL_STATUS", t_strItemStts)
                oUpdate13.Parameters.AddWithValue("@ITEM_REF", TagNo)
                ' The status is rewritten for every item row carrying this tag, and the row count
                ' is not checked.
                Dim i13 As Short = oUpdate13.ExecuteNonQuery
                Return False
            End If
        Else
            Dim IncorrectCaption As String = "Invalid Return"
            Dim IncorrectMessage As String = "This tag number does not exist."
            BallonError(IncorrectCaption, IncorrectMessage, tbxTagNo)
        End If
    End Function
#End Region

#Region "Return Item"
    ''' <summary>
    ''' Completes one return: it validates the tag, confirms the statuses, loads the open rental,
    ''' prices and optionally charges the late fee, writes everything in one transaction and then
    ''' adds a row to the list. Each early exit still runs the Finally block, so the wait cursor is
    ''' always restored.
    ''' </summary>
    Private Sub ReturnItem(ByVal TagNo As String)
        WaitCursor()
        Try
            ' An empty tag stops here with a balloon and no database access.
            If TagNo = "" Then
                tbxTagNo.Focus()
                Dim NoTagNoCaption As String = "Missing Info"
                Dim NoTagNoMessage As String = "Please enter / scan the tag number."
                BallonError(NoTagNoCaption, NoTagNoMessage, tbxTagNo)
                Exit Sub
            End If
            ' Confirm Database transaction first
            Dim oRs1_MyDA As OleDb.OleDbDataAdapter
            Dim oRs1_MyDS As DataSet
            Dim oRs1_SQL As String
            If ConfirmTransaction(TagNo) Then
                ' Loads the rental line that is still OUT for this tag, along with its title,
                ' customer, category fee rules and account balance.
                oRs1_SQL = String.Concat("SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_CUSTOMERS.CUST_NAME, ", "VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE AS DATE_RENTED, ", "VJ_RENTAL_CATEGORIES.LATE_FEE, VJ_RENTAL_CATEGORIES.LATE_TIME, VJ_RENTAL_CATEGORIES.RETURN_CUTOFF_TIME, ", "VJ_RENTAL_CATEGORIES.RENTL_COST, VJ_CUSTOMERS.CONTRCT_CUST, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_CUSTOMERS.CUST_REF, ", "VJ_CUSTOMERS.ACC_BAL, VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, VJ_RENTAL_ITEMS.ITEM_REF, ", "VJ_RENTAL_ITEMS.TOTAL_INCOME , VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_ITEM_HEADER.CATEGORY_ID ", "FROM (VJ_CUSTOMERS INNER JOIN VJ_RENTAL_TRANS_HEADER ON VJ_CUSTOMERS.CUST_REF = VJ_RENTAL_TRANS_HEADER.CUST_REF) INNER JOIN ", "((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN ", "(VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RENTAL_TRANS_ITEMS.ITEM_ID) ", "ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID ", " WHERE (((VJ_RENTAL_ITEMS.ITEM_REF)=?) AND ((VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS)='OUT'))")
                oRs1_MyDA = New OleDb.OleDbDataAdapter(oRs1_SQL, VJDBConn)
                oRs1_MyDA.SelectCommand.Parameters.AddWithValue("@ITEM_REF", TagNo)
                oRs1_MyDS = New DataSet
                oRs1_MyDA.Fill(oRs1_MyDS)
                ' Only the first matching row is processed, so one call closes at most one rental
                ' line.
                If oRs1_MyDS.Tables(0).Rows.Count > 0 Then
                    Dim iLateFee As Double
                    Dim ItemType As String = oRs1_MyDS.Tables(0).Rows(0)("ITEM_TYPE")
                    Dim ItemID As Integer = oRs1_MyDS.Tables(0).Rows(0)("ITEM_ID")
                    Dim TransID As Integer = oRs1_MyDS.Tables(0).Rows(0)("RENTAL_TRANS_ID")
                    Dim LateFee As Double = oRs1_MyDS.Tables(0).Rows(0)("LATE_FEE")
                    ' The late time and cut-off are reduced to time of day, and the due and rented
                    ' dates to the date only, to match how LateFeeAmount builds its own current
                    ' time and date.
                    Dim LateTime As Date = FormatDateTime(oRs1_MyDS.Tables(0).Rows(0)("LATE_TIME"), DateFormat.ShortTime)
                    Dim CutOffTime As Date = FormatDateTime(oRs1_MyDS.Tables(0).Rows(0)("RETURN_CUTOFF_TIME"), DateFormat.ShortTime)
                    Dim CustFullName As String = oRs1_MyDS.Tables(0).Rows(0)("CUST_NAME") & " " & oRs1_MyDS.Tables(0).Rows(0)("CUST_SURNAME")
                    Dim DueDate As Date = FormatDateTime(oRs1_MyDS.Tables(0).Rows(0)("RENTL_DUE_DTE"), DateFormat.ShortDate)
                    Dim DateRented As Date = FormatDateTime(oRs1_MyDS.Tables(0).Rows(0)("DATE_RENTED"), DateFormat.ShortDate)
                    Dim Title As String = oRs1_MyDS.Tables(0).Rows(0)("TITLE")
                    Dim CustRef As Integer = oRs1_MyDS.Tables(0).Rows(0)("CUST_REF")
                    Dim CategoryID As Integer = oRs1_MyDS.Tables(0).Rows(0)("CATEGORY_ID")
                    Dim PrepaidAmount As Double = oRs1_MyDS.Tables(0).Rows(0)("RENTL_COST")
                    Dim ContractCust As Boolean = oRs1_MyDS.Tables(0).Rows(0)("CONTRCT_CUST")
                    Dim TotalIncome As Double = oRs1_MyDS.Tables(0).Rows(0)("TOTAL_INCOME")
                    Dim AccBal As Double = oRs1_MyDS.Tables(0).Rows(0)("ACC_BAL")
                    ' CustRef and CategoryID are passed to GetContractPrice further down, so the
                    ' contract lookup depends on these row values.
                    iLateFee = LateFeeAmount(ContractCust, CategoryID, PrepaidAmount, LateFee, LateTime, CutOffTime, DateRented, DueDate, CustRef)
                    ' NullHelper is used so a NULL remark compares as text, and the comment is
                    ' shown only when it is not empty.
                    If NullHelper(oRs1_MyDS.Tables(0).Rows(0)("RETURN_REMARKS")) <> "" Then
                        MessageBox.Show("A return Comment has been logged." & vbCrLf & vbCrLf & "Comment :" & NullHelper(oRs1_MyDS.Tables(0).Rows(0)("RETURN_REMARKS")) & vbCrLf & vbCrLf, "Video Junky: Return Comment", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Yes keeps the fee, No records the return with a zero fee, and Cancel
                    ' abandons the whole return before anything is written, so the item stays OUT.
                    If iLateFee > 0 Then
                        Dim Response As DialogResult
                        Response = MessageBox.Show("This item was returned late!" & vbCrLf & "Rented by: " & CustFullName & vbCrLf & "Title: " & Title & ", Rented On " & DateRented & " and the due date was " & DueDate & vbCrLf & "Late Fee: " & FormatCurrency(iLateFee, 2) & vbCrLf & vbCrLf & "Would you like to fine this customer?", "Late Return", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                        If Response = DialogResult.Yes Then
                            iLateFee = iLateFee
                        ElseIf Response = DialogResult.No Then
                            iLateFee = 0
                        ElseIf Response = DialogResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                    ' Every command below is enlisted in this transaction, so the status changes,
                    ' the balance change and the fine record are saved together or rolled back
                    ' together.
                    Dim Trans As OleDb.OleDbTransaction = VJDBConn.BeginTransaction
                    Try
                        oRs1_SQL = "UPDATE VJ_RENTAL_TRANS_ITEMS SET  RENTL_STATUS = 'IN', RETURN_DTE = ?, LATE_FEE = ? WHERE (ITEM_ID = ?) AND (RENTAL_TRANS_ID = ?)"
                        Dim oUpdate1 As New OleDb.OleDbCommand(oRs1_SQL, VJDBConn)
                        oUpdate1.Transaction = Trans
                        ' The return date is stored as the string form of the current time, using
                        ' the machine's date format.
                        oUpdate1.Parameters.AddWithValue("@RETURN_DTE", CStr(Now))
                        oUpdate1.Parameters.AddWithValue("@LATE_FEE", iLateFee)
                        oUpdate1.Parameters.AddWithValue("@ITEM_ID", ItemID)
                        oUpdate1.Parameters.AddWithValue("@RENTAL_TRANS_ID", TransID)
                        Dim i As Short = oUpdate1.ExecuteNonQuery
                        ' Only contract customers add the fee to the item's total income, matching
                        ' the fine that is recorded as already paid for them further down.
                        If ContractCust = True Then
                            TotalIncome += iLateFee
                        Else
                            TotalIncome = TotalIncome
                        End If

                        ' Marks every item row with this tag as IN and writes the possibly
                        ' increased total income back.
                        oRs1_SQL = "UPDATE VJ_RENTAL_ITEMS SET  ITEM_RENTL_STATUS = 'IN', TOTAL_INCOME = ?  WHERE (ITEM_REF = ?)"
                        Dim oUpdate2 As New OleDb.OleDbCommand(oRs1_SQL, VJDBConn)
                        oUpdate2.Transaction = Trans
                        oUpdate2.Parameters.AddWithValue("@TOTAL_INCOME", TotalIncome)
                        oUpdate2.Parameters.AddWithValue("@ITEM_REF", TagNo)
                        i += oUpdate2.ExecuteNonQuery
                        ' With no fee, whether none was due or the user answered No, neither the
                        ' balance nor the fines table is touched.
                        If iLateFee > 0 Then
                            'update customers fine account
                            Dim NewBal As Double = AccBal - iLateFee
                            oRs1_SQL = "UPDATE VJ_CUSTOMERS SET  ACC_BAL = ? WHERE (CUST_REF = ?)"
                            Dim oUpdate4 As New OleDb.OleDbCommand(oRs1_SQL, VJDBConn)
                            oUpdate4.Transaction = Trans
                            oUpdate4.Parameters.AddWithValue("@ACC_BAL", NewBal)
                            oUpdate4.Parameters.AddWithValue("@CUST_REF", CustRef)
                            i += oUpdate4.ExecuteNonQuery

                            'Create a fine in the system
                            If ContractCust = True Then
                                oRs1_SQL = "INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID, PAID_DATE) " & "VALUES (?,?,?,?,?,?,TRUE, ?)"
                            Else
                                oRs1_SQL = "INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID) " & "VALUES (?,?,?,?,?,?,FALSE)"
                            End If
                            Dim oUpdate5 As New OleDb.OleDbCommand(oRs1_SQL, VJDBConn)
                            oUpdate5.Transaction = Trans
                            oUpdate5.Parameters.AddWithValue("@CUST_REF", CustRef)
                            oUpdate5.Parameters.AddWithValue("@RENTL_TRANS_ID", TransID)
                            oUpdate5.Parameters.AddWithValue("@ITEM_ID", ItemID)
                            oUpdate5.Parameters.AddWithValue("@FINE_AMNT", iLateFee)
                            oUpdate5.Parameters.AddWithValue("@REASON", Title & " returned late on " & Format(Now, "dd/MM/yy HH:mm"))
                            oUpdate5.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser)
                            If ContractCust = True Then
                                ' The extra parameter is added last because PAID_DATE is the final
                                ' placeholder in the contract INSERT, and the other INSERT has no
                                ' slot for it.
                                oUpdate5.Parameters.AddWithValue("@PAID_DATE", Format(Now, "dd/MM/yy HH:mm"))
                            End If
                            i += oUpdate5.ExecuteNonQuery
                        End If
                        ' The list view and the counter are updated only after the commit, so a
                        ' rolled-back return never shows up on screen.
                        Trans.Commit()
                        'Update listview
                        lstviewRentals.Items.Add(ItemType)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(TagNo)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(Title)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(CustFullName)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(DateRented)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(DueDate)
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(Format(Now, "dd/MM/yy HH:mm"))
                        ' Days Late is counted from the due date to now. This count can differ
                        ' from the fee multiplier. Due on the 10th and returned on the 12th after
                        ' the cut-off shows 2 but charges 3 days.
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(DateDiff(DateInterval.Day, DueDate, Now))
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).SubItems.Add(FormatCurrency(iLateFee, 2))
                        If iLateFee > 0 Then
                            ' The state image marks rows where a fee was actually charged.
                            lstviewRentals.Items(lstviewRentals.Items.Count - 1).StateImageIndex = 1
                        End If
                        lstviewRentals.Items(lstviewRentals.Items.Count - 1).ImageIndex = 0
                        ScrollDown()
                        ' The tag box is cleared and focused so the next tag can be scanned
                        ' straight away.
                        tbxTagNo.Text = ""
                        tbxTagNo.Focus()
                        lblReturnedItems.Text = lstviewRentals.Items.Count
                    Catch ex As Exception
                        ' Any failure in the writes or in the list update rolls back the entire
                        ' return and reports it, leaving the item's statuses as they were.
                        Trans.Rollback()
                        AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Returning Rental", Me.Name.ToString)
                    End Try
                Else
                    Dim NoOutCaption As String = "Invalid Return"
                    Dim NoOutMessage As String = "This item is currently not rented out."
                    ' Reached when ConfirmTransaction passed but no OUT rental line could be
                    ' loaded with the full join, so nothing is written.
                    BallonError(NoOutCaption, NoOutMessage, tbxTagNo)
                End If
            End If

        Catch ex As Exception
            ' Errors outside the transaction, such as a failed lookup or a NULL in a required
            ' column, are reported here and the cursor is still restored in Finally.
            AppErrors(ex.Message, ex.Source.ToString, "Returning Rental", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Both return buttons call ReturnItem with the current tag box text; this handler leaves out
    ''' the event arguments, which Visual Basic allows for event handlers.
    ''' </summary>
    Private Sub cmdReturnItem2_Click() Handles cmdReturnItem2.Click
        ReturnItem(tbxTagNo.Text)
    End Sub

    Private Sub cmdReturnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReturnItem.Click
        ReturnItem(tbxTagNo.Text)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
