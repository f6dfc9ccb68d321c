' Lets a clerk settle a customer's unpaid fines. LoadCustDetails and LoadFines fill the labels and
' the list view from the shared connection VJDBConn, and Calculate adds up the ticked fines into a
' total and works out the change from the tendered amount. PayFines then marks each ticked fine
' paid and adds its amount to the rented item's income and to the customer's balance, all inside
' one transaction. CustRef must be set before paying, because the balance update uses it rather
' than the reference passed to the loaders. LoadFines, Calculate and PayFines all rely on the same
' list column positions: the amount is subitem 2 and the item ID is subitem 5.
Option Explicit On

Imports System.Data.OleDb

Public Class frmCustomer_PayFines
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Customer reference used only by PayFines, for the balance update and the refresh afterwards.
    ''' It must match the reference given to LoadCustDetails and LoadFines, or the balance is
    ''' written to a different customer.
    ''' </summary>
    Friend CustRef As String
    Dim TaxValue As Double

    Private Sub frmCustomer_PayFines_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmCustomer_PayFines_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads settings from the config file beside the executable. Nothing changes unless
    ''' EnableColourScheme is exactly "TRUE". A colour string that FromHtml cannot parse jumps to
    ''' the Catch, and any settings applied before it stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim myReg As New clsConfigSettingClass
            myReg.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If myReg.MyGet("EnableColourScheme") = "TRUE" Then
                'ToolBar
                If myReg.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                'Label Fonts
                For Each Ctrl As Control In Me.BlendPanel1.Controls
                    ' Every control on the blend panel gets the same font colour, not only labels.
                    Ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("FontColour"))
                Next

                'Gradient
                Select Case myReg.MyGet("BlendDir")
                    ' A BlendDir value other than these four leaves the panel's current blend
                    ' unchanged.
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myReg.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The bitmap currently shown in picCustPhoto, kept so it can be disposed when the next photo
    ''' replaces it.
    ''' </summary>
    Dim m_Bitmap As Bitmap

    ' Show an unlocked photo.
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the Bitmap from the file.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Release any resources used by the current
        ' contents of the PictureBox.
        If Not (m_Bitmap Is Nothing) Then m_Bitmap.Dispose()

        ' Copy the file into a new Bitmap.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        ' ReadAllBytes reads the whole file, so the file is not held open. Drawing into a fresh
        ' bitmap makes the image independent of the memory stream, which allows bm to be disposed
        ' straight away.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()

        ' Release the resources used by bm.
        bm.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap
    End Sub

    ''' <summary>
    ''' Looks up one customer by reference. The left join still returns a row for a customer with no
    ''' plan. If no row matches, the labels keep the previous customer's values. The value of
    ''' GetConSet(1) is put in front of the stored photo name to build the photo file path.
    ''' </summary>
    Friend Sub LoadCustDetails(ByVal CustNum As String)
        WaitCursor()

        Try
            Dim ConString As String = CStr(GetConSet(1))

            Dim StrSQL As String = "SELECT VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_PHOTO, VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.CONTRCT_CUST, VJ_CONTRACT_PLANS.PLAN_NAME  FROM VJ_CUSTOMERS LEFT JOIN VJ_CONTRACT_PLANS ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLANS.PLAN_ID  WHERE (VJ_CUSTOMERS.CUST_REF = ? )"
            Dim dscmd As New OleDbDataAdapter(StrSQL, VJDBConn)
            dscmd.SelectCommand.Parameters.AddWithValue("CUST_REF", CustNum)
            Dim dsCustDetails As New DataSet()

            dscmd.Fill(dsCustDetails)
            If dsCustDetails.Tables(0).Rows.Count > 0 Then
                ' The balance label is more than a display: the sign test below and PayFines both
                ' parse this formatted text back with CDbl to get the current balance.
                lblBalance.Text = FormatCurrency(dsCustDetails.Tables(0).Rows(0).Item("ACC_BAL"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                lblAddress.Text = NullHelper(dsCustDetails.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                lblCellNo.Text = NullHelper(dsCustDetails.Tables(0).Rows(0).Item("CUST_CELL_TEL"))

                'update form colours to show status of customer
                If CDbl(lblBalance.Text) < 0 Then
                    'Going into debt(arreas)
                    lblBalance.ForeColor = System.Drawing.Color.Red
                Else
                    ' Restores the default colour so a red set for an earlier customer in debt
                    ' does not stay.
                    lblBalance.ResetForeColor()
                End If

                lblIDNumber.Text = NullHelper(dsCustDetails.Tables(0).Rows(0).Item("CUST_ID_NO"))

                If dsCustDetails.Tables(0).Rows(0).Item("CONTRCT_CUST") = True Then
                    lblContractCust.Text = "YES"
                Else
                    lblContractCust.Text = "NO"
                End If

                ' The photo is loaded only when the combined path exists. Otherwise the previous
                ' picture stays in the box.
                If System.IO.File.Exists(ConString & NullHelper(dsCustDetails.Tables(0).Rows(0).Item("CUST_PHOTO"))) Then
                    LoadUnlockedPhoto(ConString & NullHelper(dsCustDetails.Tables(0).Rows(0).Item("CUST_PHOTO")))
                End If

            End If
        Catch SqlEx As Exception
            SubMain.AppErrors(SqlEx.Message, SqlEx.Source.ToString, "Loading Customer Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches only fines with PAID = False for the customer and adds one list row per fine. The
    ''' columns in order are: fine ID (the item text, subitem 0), reason, amount, last updated by,
    ''' last update date, item ID.
    ''' </summary>
    Friend Sub LoadFines(ByVal CustNum As String)
        WaitCursor()

        Try
            Dim StrSQL As String = "SELECT VJ_RENTAL_TRANS_FINES.CUST_REF, VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN, VJ_RENTAL_TRANS_FINES.ITEM_ID  FROM VJ_CUSTOMERS INNER JOIN VJ_RENTAL_TRANS_FINES ON VJ_CUSTOMERS.CUST_REF=VJ_RENTAL_TRANS_FINES.CUST_REF  WHERE ( VJ_RENTAL_TRANS_FINES.CUST_REF = ? ) AND ( VJ_RENTAL_TRANS_FINES.PAID = False )"
            Dim dscmd As New OleDbDataAdapter(StrSQL, VJDBConn)
            dscmd.SelectCommand.Parameters.AddWithValue("CUST_REF", CustNum)
            Dim dsFines As New DataSet()

            dscmd.Fill(dsFines)
            ' When there are no unpaid fines, the list is left as it was rather than cleared.
            If dsFines.Tables(0).Rows.Count > 0 Then
                Dim c As Integer
                lstviewOutstandingFines.Items.Clear()
                For c = 0 To dsFines.Tables(0).Rows.Count - 1
                    ' Items(c) below depends on the list having just been cleared, so the row
                    ' added for record c sits at index c.
                    lstviewOutstandingFines.Items.Add(dsFines.Tables(0).Rows(c).Item("FINE_ID"))
                    lstviewOutstandingFines.Items(c).SubItems.Add(NullHelper(dsFines.Tables(0).Rows(c).Item("REASON")))
                    lstviewOutstandingFines.Items(c).SubItems.Add(FormatCurrency(dsFines.Tables(0).Rows(c).Item("FINE_AMNT"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
                    lstviewOutstandingFines.Items(c).SubItems.Add(NullHelper(dsFines.Tables(0).Rows(c).Item("LAST_UPD_PSN")))
                    lstviewOutstandingFines.Items(c).SubItems.Add(NullHelper(dsFines.Tables(0).Rows(c).Item("LAST_UPD_DTE")))
                    lstviewOutstandingFines.Items(c).SubItems.Add(NullHelper(dsFines.Tables(0).Rows(c).Item("ITEM_ID")))
                Next
            End If
        Catch SqlEx As Exception
            SubMain.AppErrors(SqlEx.Message, SqlEx.Source.ToString, "Loading Customer Fines", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the amount column of the ticked rows by parsing the currency text. Example: ticked
    ''' 15.00 and 7.50 with 50.00 tendered gives a total of 22.50 and change of 27.50. A non-numeric
    ''' tender is replaced with zero, which makes the change negative (-22.50 here). With nothing
    ''' ticked, total, tender and change are all reset to zero.
    ''' </summary>
    Friend Sub Calculate()
        Try
            If lstviewOutstandingFines.CheckedItems.Count > 0 Then
                Dim a As Integer
                Dim TotalAmount As Double
                For a = 0 To lstviewOutstandingFines.CheckedItems.Count - 1
                    TotalAmount += CDbl(lstviewOutstandingFines.CheckedItems(a).SubItems(2).Text) 'Amount subitem
                Next a
                lblTotal.Text = FormatCurrency(TotalAmount, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                If Not IsNumeric(tbxTender.Text) Then
                    tbxTender.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If

                ' Parses lblTotal back from its formatted text, so it relies on CDbl accepting the
                ' currency format produced by FormatCurrency in the current culture.
                tbxChange.Text = FormatCurrency(CDbl(tbxTender.Text) - CDbl(lblTotal.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Else
                lblTotal.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                tbxTender.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                tbxChange.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Performing Caluculations", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads an item's running income using the caller's transaction, so it sees updates already
    ''' made earlier in the same payment.
    ''' </summary>
    Private Function RentalTotalIncome(ByVal RentalID As String, ByRef Mytrans As OleDbTransaction) As Double
        Try
            Dim sql As New OleDbCommand("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", VJDBConn)
            sql.Parameters.AddWithValue("ITEM_ID", RentalID)
            ' OleDb refuses to run a command on a connection with a pending local transaction
            ' unless the command is enlisted in that transaction.
            sql.Transaction = Mytrans
            ' A missing item makes ExecuteScalar return Nothing, which CDbl turns into 0. A caught
            ' error is reported and then passed on to the caller.
            Dim myValue As Double = CDbl(sql.ExecuteScalar)

            Return myValue
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Getting Rental Total Income", Me.Name.ToString)
            ' Rethrowing lets PayFines roll back the whole payment.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs Calculate first so the totals match the ticks. Every update below shares MyTrans, so
    ''' any exception rolls back all fine, income and balance changes together.
    ''' </summary>
    Private Sub PayFines()
        WaitCursor()
        Calculate()

        ' Opened on the shared connection before any update. Each command below must therefore set
        ' its Transaction property, or it will fail.
        Dim MyTrans As OleDbTransaction = VJDBConn.BeginTransaction

        Try
            Dim a As Integer
            Dim rows As Short
            Dim Balance As String
            Dim sqlUpdateCustAccBalance As OleDbCommand
            Dim updatestr As String
            Dim cmd As OleDbCommand
            Dim totalValue As Double
            Dim totalIncome As Double
            Dim PreviousIncome As Double

            If lstviewOutstandingFines.CheckedItems.Count > 0 Then
                'update fines table
                For a = 0 To lstviewOutstandingFines.CheckedItems.Count - 1
                    updatestr = "UPDATE VJ_RENTAL_TRANS_FINES SET PAID = TRUE, PAID_DATE = ?  WHERE FINE_ID = ?"

                    sqlUpdateCustAccBalance = New OleDbCommand(updatestr, VJDBConn)
                    ' The paid date is sent as day-first text, not as a date value.
                    sqlUpdateCustAccBalance.Parameters.AddWithValue("PAID_DATE", Format(Now, "dd/MM/yyyy HH:mm:ss"))
                    sqlUpdateCustAccBalance.Parameters.AddWithValue("FINE_ID", lstviewOutstandingFines.CheckedItems.Item(a).Text)
                    sqlUpdateCustAccBalance.Transaction = MyTrans 'Set sql transaction
                    rows = CShort(sqlUpdateCustAccBalance.ExecuteNonQuery)

                    ' Running sum of the paid amounts, used later to credit the customer's
                    ' balance.
                    totalValue += CDbl(lstviewOutstandingFines.CheckedItems.Item(a).SubItems.Item(2).Text)

                    'update income to be banked
                    PreviousIncome = RentalTotalIncome(lstviewOutstandingFines.CheckedItems.Item(a).SubItems.Item(5).Text, MyTrans) 'get allready payed rental total
                    ' Example: item income of 40.00 plus a 10.00 fine is written as 50.00. A
                    ' second ticked 5.00 fine on the same item then reads 50.00 inside the
                    ' transaction and writes 55.00.
                    totalIncome = PreviousIncome + CDbl(lstviewOutstandingFines.CheckedItems.Item(a).SubItems.Item(2).Text) 'add the fine value to the rental total
                    updatestr = "UPDATE VJ_RENTAL_ITEMS  SET TOTAL_INCOME = ? WHERE ITEM_ID = ?"
                    cmd = New OleDbCommand(updatestr, VJDBConn)
                    cmd.Parameters.AddWithValue("TOTAL_INCOME", totalIncome)
                    cmd.Parameters.AddWithValue("ITEM_ID", lstviewOutstandingFines.CheckedItems.Item(a).SubItems.Item(5).Text)
                    cmd.Transaction = MyTrans 'Set sql transaction
                    rows = CShort(cmd.ExecuteNonQuery)

                Next a

                'update customers
                Balance = "UPDATE VJ_CUSTOMERS SET ACC_BAL = ?  WHERE CUST_REF = ?"

                sqlUpdateCustAccBalance = New OleDbCommand(Balance, VJDBConn)
                ' New balance is the displayed balance plus the fines paid. For example, -25.00
                ' plus 25.00 gives 0.00. This depends on lblBalance having been filled by
                ' LoadCustDetails for this same customer.
                sqlUpdateCustAccBalance.Parameters.AddWithValue("ACC_BAL", CDbl(lblBalance.Text) + totalValue)
                sqlUpdateCustAccBalance.Parameters.AddWithValue("CUST_REF", CustRef)
                sqlUpdateCustAccBalance.Transaction = MyTrans 'Set sql transaction
                rows = CShort(sqlUpdateCustAccBalance.ExecuteNonQuery)

                ' Commits only after every fine, income and balance update has succeeded.
                MyTrans.Commit() 'commit database changes

                ' Reloading shows the new balance. The fines list is not reloaded, so the list and
                ' the pay button are disabled to stop the same rows being paid a second time.
                LoadCustDetails(CustRef) 'refresh customer details
                lstviewOutstandingFines.Enabled = False
                cmdPay.Enabled = False
            Else
                ' Nothing is ticked, so the open transaction is ended without changes.
                MyTrans.Rollback() 'nothing to pay, release the transaction
                BallonError("Video Junky: Fine Payments", "Please tick items to include in the payment.", lstviewOutstandingFines)
            End If

        Catch ex As Exception
            ' Undoes every update made so far in this payment.
            MyTrans.Rollback()
            SubMain.AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Paying Fines", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPay.Click
        PayFines()
    End Sub

#Region "Calcualtions Events"
    Private Sub cmdCalc_Click() Handles cmdCalc.Click
        Calculate()
    End Sub

    ''' <summary>
    ''' Updates the change as the user types, using the total from the last Calculate. Non-numeric
    ''' text leaves the change as it was.
    ''' </summary>
    Private Sub tbxTender_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxTender.TextChanged
        Try
            If IsNumeric(Me.tbxTender.Text) Then
                tbxChange.Text = FormatCurrency(CDbl(Me.tbxTender.Text) - CDbl(lblTotal.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Tender Amount", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxTender_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTender.Validating
        Try
            ' When the user leaves the box, a numeric amount is reformatted as currency.
            ' Non-numeric text keeps the focus here and shows a balloon. An empty box is allowed
            ' through.
            If IsNumeric(Me.tbxTender.Text) And Me.tbxTender.Text <> "" Then
                tbxTender.Text = FormatCurrency(CDbl(Me.tbxTender.Text), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            ElseIf Not IsNumeric(Me.tbxTender.Text) And Me.tbxTender.Text <> "" Then
                Me.tbxTender.Focus()
                BallonError("", "Invalid amount", Me.tbxTender)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Tender Amount", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxTender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.Enter
        ' Clears the box on entry so a fresh amount can be typed. If it is left empty, validation
        ' accepts it and Calculate treats it as zero.
        tbxTender.Text = ""
    End Sub
#End Region

End Class
