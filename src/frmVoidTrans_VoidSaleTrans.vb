' Shows an existing product sale and voids the line items the user checks. LoadTransactionHeader
' and LoadTransAction fill the labels and the list view from the sales header and sales items
' tables, and VoidTransaction later reads its values back from those controls, so both loads must
' run before a void. The void runs on the shared VJDBConn inside one OleDb transaction: each
' checked line is logged to the voided table, deleted, taken off its rental item's income and
' optionally returned to stock. The header is then deleted or re-totalled and the transaction
' committed, and any failure rolls all of it back.
Imports System.Data.OleDb
Imports VbPowerPack

Public Class frmVoidTrans_VoidSaleTrans

    Private Sub frmVoidTrans_VoidSaleTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the general control styling first and then the configurable colours from the
        ' config file.
        StyleXP(Me)
        SetColourScheme()
    End Sub


    Private Sub frmVoidTrans_VoidSaleTrans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads settings from Video_Junky.config beside the executable and changes the look only when
    ''' EnableColourScheme is "TRUE"; colours are HTML colour strings turned into colours by
    ''' ColorTranslator.FromHtml, and any error is passed to AppErrors rather than stopping the
    ''' form.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim myConfigSettings As New clsConfigSettingClass
            Dim Ctrl As Control

            With myConfigSettings


                .DocumentName = Application.StartupPath & "\Video_Junky.config"
                If .MyGet("EnableColourScheme") = "TRUE" Then
                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        CommandBar1.CustomBackground = True
                        CommandBar1.EnableCustomize = True
                        CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        CommandBar1.CustomBackground = False
                    End If
                    ' Font colour is set only on the direct child controls of BlendPanel1, not on
                    ' controls nested deeper.
                    For Each Ctrl In BlendPanel1.Controls
                        Ctrl.ForeColor = Drawing.ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next
                    ' A BlendDir value other than the four listed leaves the panel's existing
                    ' blend unchanged.
                    Select Case .MyGet("BlendDir")
                        Case "Horizontal"
                            BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "Vertical"
                            BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "ForwardDiagonal"
                            BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "BackwardDiagonal"
                            BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End Select

                    Refresh()
                End If
            End With
        Catch Fault As Exception
            AppErrors(Fault.Message, Fault.Source.ToString, "Setting Colour Scheme", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' TransNo goes through CInt, so non-numeric text throws and is reported through AppErrors.
    ''' When no header row matches, the labels keep whatever they showed before.
    ''' </summary>
    Friend Sub LoadTransactionHeader(ByVal TransNo As String)

        'use this to load the receipt no data into related labels. This is used
        'when viewing existing receipt no data
        Try
            Dim dascustom As New OleDbDataAdapter("select * from VJ_PROD_SALES_HEADER Where SALE_ID = ?", VJDBConn)
            Dim DsCustom As New DataSet

            ' OleDb parameters are positional, so the "?" name does not matter and only the order
            ' of AddWithValue calls must match the placeholders.
            dascustom.SelectCommand.Parameters.AddWithValue("?", CInt(TransNo))
            dascustom.Fill(DsCustom)
            If DsCustom.Tables(0).Rows.Count > 0 Then
                With DsCustom.Tables(0)
                    lblPaymentType.Text = NullHelper(.Rows(0)("PAYMENT_TYPE"))
                    lblSaleDTE.Text = NullHelper(.Rows(0)("SALE_DATE"))
                    ' The money labels hold currency-formatted text, which VoidTransaction later
                    ' turns back into numbers with CDbl.
                    lblSubtotal.Text = FormatCurrency(.Rows(0)("SUBTOTAL"), 2)
                    lblTax.Text = FormatCurrency(.Rows(0)("TAX"), 2)
                    lblTotal.Text = FormatCurrency(.Rows(0)("TOTAL_AMOUNT"), 2)
                    ' lblTransNo is the sale id that VoidTransaction uses for every insert, update
                    ' and delete.
                    lblTransNo.Text = .Rows(0)("SALE_ID")
                    lblCreatedBy.Text = NullHelper(.Rows(0)("LAST_UPD_PSN"))
                    lblCreatedDTE.Text = NullHelper(.Rows(0)("LAST_UPD_DTE"))
                End With
            End If
        Catch Fault As Exception
            AppErrors(Fault.Message, Fault.Source.ToString, "Loading transaction header data", Name.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds the sale item list for one sale. The column order fixes the sub-item indexes
    ''' VoidTransaction relies on: item text is SALE_ITEM_ID, then 1 name, 2 type, 3 unit price, 4
    ''' quantity, 5 line total, 6 PROD_ID and 7 ITEM_ID.
    ''' </summary>
    Friend Sub LoadTransAction(ByVal TransNo As String)
        WaitCursor()

        Try
            Dim CurrLine As Integer

            lstviewSaleItems.Items.Clear()
            Dim RentSQL As String = "SELECT * FROM VJ_PROD_SALES_ITEMS  WHERE (VJ_PROD_SALES_ITEMS.SALE_ID = ? )"
            Dim RentDA As New OleDbDataAdapter(RentSQL, VJDBConn)
            Dim DSRental As New DataSet

            RentDA.SelectCommand.Parameters.AddWithValue("?", CInt(TransNo))
            RentDA.Fill(DSRental)
            If DSRental.Tables(0).Rows.Count > 0 Then

                ' The list is cleared first, so Items(CurrLine) is always the item just added for
                ' row CurrLine.
                For CurrLine = 0 To DSRental.Tables(0).Rows.Count - 1
                    lstviewSaleItems.Items.Add(DSRental.Tables(0).Rows(CurrLine)("SALE_ITEM_ID"))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(DSRental.Tables(0).Rows(CurrLine)("PROD_NAME"))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(DSRental.Tables(0).Rows(CurrLine)("PROD_TYPE"))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(FormatCurrency(DSRental.Tables(0).Rows(CurrLine)("UNIT_PRICE"), 2))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(CInt(DSRental.Tables(0).Rows(CurrLine)("QTY")))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(FormatCurrency(DSRental.Tables(0).Rows(CurrLine)("LINETOTAL"), 2))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(DSRental.Tables(0).Rows(CurrLine)("PROD_ID"))
                    lstviewSaleItems.Items(CurrLine).SubItems.Add(DSRental.Tables(0).Rows(CurrLine)("ITEM_ID"))

                Next
            End If
        Catch Fault As Exception
            AppErrors(Fault.Message, Fault.Source.ToString, "Loading Transaction", Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds up the line totals (sub-item 5) of the checked items; for example, checked lines of
    ''' 5.00 and 3.50 give 8.50.
    ''' </summary>
    Private Function TotalVoidAmount() As Double
        Dim CurrLine As Integer
        Dim TTotal As Double

        For CurrLine = 0 To lstviewSaleItems.CheckedItems.Count - 1
            TTotal += CDbl(lstviewSaleItems.CheckedItems(CurrLine).SubItems(5).Text)
        Next
        TotalVoidAmount = TTotal

    End Function

    ''' <summary>
    ''' Reads TOTAL_INCOME under the open transaction, so it sees changes already made in that
    ''' transaction. If no row matches, ExecuteScalar returns Nothing and CDbl gives 0; a null
    ''' column value throws instead.
    ''' </summary>
    Private Function TotalIncome(ByVal ItemId As String, ByRef MyTransaction As OleDbTransaction) As Double
        Dim cmd1 As New OleDbCommand("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE (ITEM_ID = ? )", VJDBConn)

        cmd1.Transaction = MyTransaction
        cmd1.Parameters.AddWithValue("?", CInt(ItemId))
        TotalIncome = CDbl(cmd1.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Voids the checked lines of the sale on show, using only values read from the form's labels
    ''' and list.
    ''' </summary>
    Private Sub VoidTransaction()
        WaitCursor()

        Try
            ' With nothing checked, the user gets a balloon hint on the list and no database work
            ' starts.
            If lstviewSaleItems.CheckedItems.Count = 0 Then
                BallonError("Video Junky: Void Sale Transaction", "There are no Items selected. Please select items to void.", lstviewSaleItems)
                Exit Sub
            End If
            Dim Result As DialogResult

            Result = MessageBox.Show("Are you sure you want to void these selected Items?", "Video Junky: Void Sale Transaction", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' 6 is the value of DialogResult.Yes, so both No and Cancel leave without changes.
            If Result <> 6 Then
                Exit Sub
            End If

            ' Every command below must have its Transaction set to MyTrans, because it shares the
            ' connection with this open transaction.
            Dim MyTrans As OleDbTransaction = VJDBConn.BeginTransaction
            Dim CurrLine As Integer
            Dim TSubTotal As Double
            Dim VOID_COST As Double
            Dim Taxrate As Double
            Dim ExecSQL As String
            Dim Cmd As OleDbCommand
            Dim RowInserted As Int16
            Dim RowDeleted As Int32
            Dim RowUpdated As Int32

            Try
                TSubTotal = CDbl(lblSubtotal.Text)
                ' The tax rate is worked back out as a whole percentage from the labels; for
                ' example, tax 1.50 on a subtotal of 10.00 gives 15, and that rate is used later
                ' to re-tax the remaining subtotal.
                Taxrate = (Math.Round(((CDbl(lblTax.Text) / TSubTotal) * 100), 0))

                'insert and delete rows
                For CurrLine = 0 To lstviewSaleItems.CheckedItems.Count - 1

                    ExecSQL = "INSERT INTO VJ_VOIDED_TRANSACTIONS  " & _
                            "(ITEM_ID, PROD_NAME, PROD_TYPE, SALE_ID, SALE_ITEM_ID, TAX_AMOUNT, TRANS_CREATED_BY, TRANS_CREATED_DTE, " & _
                            "VOID_BY, VOID_COST,  TRANS_PAYMENT_TYPE) " & _
                            " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                    Cmd = New OleDbCommand(ExecSQL, VJDBConn)
                    Cmd.Transaction = MyTrans
                    ' ITEM_ID comes from sub-item 7 and SALE_ITEM_ID from the item text, per the
                    ' column layout set by LoadTransAction.
                    Cmd.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).SubItems(7).Text))
                    Cmd.Parameters.AddWithValue("?", lstviewSaleItems.CheckedItems(CurrLine).SubItems(1).Text)
                    Cmd.Parameters.AddWithValue("?", lstviewSaleItems.CheckedItems(CurrLine).SubItems(2).Text)
                    Cmd.Parameters.AddWithValue("?", CInt(lblTransNo.Text))
                    Cmd.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).Text))
                    ' TAX_AMOUNT receives the sale's tax as shown in the header label.
                    Cmd.Parameters.AddWithValue("?", CDbl(lblTax.Text))
                    Cmd.Parameters.AddWithValue("?", lblCreatedBy.Text)
                    Cmd.Parameters.AddWithValue("?", lblCreatedDTE.Text)
                    ' Appending "" turns a Nothing user name into an empty string.
                    Cmd.Parameters.AddWithValue("?", CurrUser & "")
                    Cmd.Parameters.AddWithValue("?", CDbl(lstviewSaleItems.CheckedItems(CurrLine).SubItems(5).Text))
                    Cmd.Parameters.AddWithValue("?", lblPaymentType.Text)
                    RowInserted = Cmd.ExecuteNonQuery()

                    'delete the sold item #No from the VJ_PROD_SALES_ITEMS table
                    Dim RentiItemCMD As New OleDbCommand("DELETE FROM VJ_PROD_SALES_ITEMS WHERE SALE_ITEM_ID = ?", VJDBConn)
                    RentiItemCMD.Transaction = MyTrans
                    RentiItemCMD.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).Text))
                    RowDeleted = RentiItemCMD.ExecuteNonQuery

                    'Update rental item total income
                    Dim CustTotalIncome As Double
                    ' The comparison converts the item id text to a number; an id of 0 skips the
                    ' rental income update.
                    If lstviewSaleItems.CheckedItems(CurrLine).SubItems(7).Text <> 0 Then

                        ' The voided line total is taken off the rental item's income; for
                        ' example, 40.00 income less a 12.00 line gives 28.00.
                        CustTotalIncome = TotalIncome(lstviewSaleItems.CheckedItems(CurrLine).SubItems(7).Text, MyTrans) - CDbl(lstviewSaleItems.CheckedItems(CurrLine).SubItems(5).Text)
                        Dim UpdSQL As String = "UPDATE VJ_RENTAL_ITEMS " & _
                                                "SET  " & _
                                                "TOTAL_INCOME = ?  " & _
                                                "WHERE (ITEM_ID = ? )"
                        Dim UpdCmd As New OleDbCommand(UpdSQL, VJDBConn)

                        UpdCmd.Transaction = MyTrans
                        UpdCmd.Parameters.AddWithValue("?", CustTotalIncome)
                        UpdCmd.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).SubItems(7).Text))
                        RowUpdated = UpdCmd.ExecuteNonQuery
                    End If

                    ' Asked once for each checked item while the transaction is still open, so the
                    ' database work waits on the user's answer.
                    Result = MessageBox.Show("Would you like to add this item back into stock?" & vbCrLf & vbCrLf & "Product: " & lstviewSaleItems.CheckedItems(CurrLine).SubItems(1).Text & vbCrLf & "Item No#: " & lstviewSaleItems.CheckedItems(CurrLine).Text, "Video Junky: Voiding Sale Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Result = 6 Then
                        Dim CurrStock As Double
                        Dim NewArrival As Object
                        Dim StockSQL As String

                        'get current product stock
                        StockSQL = "SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?"
                        Dim StockCmd As New OleDbCommand(StockSQL, VJDBConn)

                        StockCmd.Transaction = MyTrans
                        StockCmd.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).SubItems(6).Text))
                        CurrStock = CDbl(StockCmd.ExecuteScalar())

                        'manually update database with the new product stock and clear the status code
                        NewArrival = CurrStock + CInt(lstviewSaleItems.CheckedItems(CurrLine).SubItems(4).Text)
                        StockSQL = "UPDATE VJ_PRODUCTS " & _
                                    "SET  " & _
                                    "CURRENT_STOCK = ?, STATUS = NULL " & _
                                    "WHERE PROD_ID = ?"
                        StockCmd = New OleDbCommand(StockSQL, VJDBConn)

                        StockCmd.Transaction = MyTrans
                        StockCmd.Parameters.AddWithValue("?", NewArrival)
                        StockCmd.Parameters.AddWithValue("?", CInt(lstviewSaleItems.CheckedItems(CurrLine).SubItems(6).Text))
                        RowUpdated = StockCmd.ExecuteNonQuery()
                    End If
                    ' The running subtotal drops by each voided line total, for example 10.00 less
                    ' 4.00 leaves 6.00.
                    TSubTotal -= CDbl(lstviewSaleItems.CheckedItems(CurrLine).SubItems(5).Text)
                Next

                'update master header table
                If lstviewSaleItems.CheckedItems.Count = lstviewSaleItems.Items.Count Then
                    'delete header table entirely since everything have been voided
                    ExecSQL = "DELETE FROM VJ_PROD_SALES_HEADER WHERE SALE_ID = ?"
                    ' All lines were checked, so the whole header row is removed instead of being
                    ' re-totalled.
                    Cmd = New OleDbCommand(ExecSQL, VJDBConn)
                    Cmd.Transaction = MyTrans
                    Cmd.Parameters.AddWithValue("?", CInt(lblTransNo.Text))
                    RowUpdated = Cmd.ExecuteNonQuery
                Else
                    ' Re-totals the remaining sale with the rounded rate: a 6.00 subtotal at 15
                    ' gives tax 0.90 and a total of 6.90. The update date is stored as dd/MM/yyyy
                    ' text.
                    ExecSQL = "UPDATE VJ_PROD_SALES_HEADER " & _
                        " SET SUBTOTAL = ?, " & _
                        "TAX = ?, " & _
                        "TOTAL_AMOUNT = ?, " & _
                        "LAST_UPD_DTE = ?, " & _
                         "LAST_UPD_PSN = ?  " & _
                         "WHERE SALE_ID = ?"
                    Cmd = New OleDbCommand(ExecSQL, VJDBConn)

                    Cmd.Transaction = MyTrans
                    Cmd.Parameters.AddWithValue("?", Math.Round(TSubTotal, 2))
                    Cmd.Parameters.AddWithValue("?", Math.Round(Taxrate * TSubTotal / 100, 2))
                    Cmd.Parameters.AddWithValue("?", Math.Round((Taxrate * TSubTotal / 100) + TSubTotal, 2))
                    Cmd.Parameters.AddWithValue("?", Format(Now, "dd/MM/yyyy"))
                    Cmd.Parameters.AddWithValue("?", CurrUser & "")
                    Cmd.Parameters.AddWithValue("?", CInt(lblTransNo.Text))
                    RowUpdated = Cmd.ExecuteNonQuery
                End If

                ' The commit comes before the refund is shown, so the message only appears once
                ' every change has been saved.
                MyTrans.Commit()
                ' The refund is the old total label less the new total; for example, 11.50 less
                ' 6.90 gives 4.60. When every line was voided, the subtotal has fallen to about 0,
                ' so the refund is the whole original total.
                VOID_COST = CDbl(lblTotal.Text) - ((Taxrate * TSubTotal / 100) + TSubTotal)
                MessageBox.Show("Refund = " & FormatCurrency(VOID_COST, 2), "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Reloads from the database. After a full void, the header row is gone, so the
                ' header labels keep their old values and the list comes back empty.
                LoadTransactionHeader(lblTransNo.Text)
                LoadTransAction(lblTransNo.Text)
                ' Locks the list and the void button, so the form allows only one void while it is
                ' open.
                lstviewSaleItems.Enabled = False
                cmdVoidTransaction.Enabled = False

            Catch ex As Exception
                ' Any failure inside the loop or header step, including bad number text in a
                ' label, undoes every insert, delete and stock or income change made so far.
                MyTrans.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Processing Void Sale Transaction", Name.ToString)
            End Try
        Catch Fault As Exception
            ' Catches errors raised before the transaction exists, such as a failure in
            ' BeginTransaction.
            AppErrors(Fault.Message, Fault.Source.ToString, "Voiding Transaction", Name.ToString)
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub cmdVoidTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoidTransaction.Click
        VoidTransaction()
    End Sub
End Class
