' Point-of-sale screen that builds a product sale in a list view and writes it to the database as
' one transaction. A reference number typed by the user is checked against rows already listed. It
' is then looked up in VJ_PRODUCTS and appended as a row carrying the product id, reference, name,
' type, unit price, quantity, line total, rental item id, stock and reorder level. Quantity edits,
' removals and additions all lead to CalcTotals, which recomputes every line and the subtotal,
' tax, total and change figures using the tax rate loaded when the form opens. Process then reads
' those figures and rows back to insert a header and its lines, adjust stock and rental income,
' and lock the form; the next sale is started in a fresh instance of the form.
Option Explicit On 
Imports NETXP.Library.Win32Api
Imports System.Data.OleDb
Imports NETXP.Controls
Imports NETXP.Components
Imports NETXP.Controls.Bars

Public Class frmProdSales_NewTrans
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Multiplier applied to the subtotal to get the tax; set once by AssignTaxValue during load.
    ''' </summary>
    Dim TaxValue As Double
    ''' <summary>
    ''' Text stored in the header's PAYMENT_TYPE column; kept in step with the payment radio
    ''' buttons.
    ''' </summary>
    Dim PaymentType As String
    ''' <summary>
    ''' Index of the list row whose quantity tbxQty is editing, or -1 when no row is bound, in which
    ''' case quantity edits change nothing in the list.
    ''' </summary>
    Dim LineNo As Integer = -1
    ''' <summary>
    ''' Last numeric quantity seen when tbxQty gained focus, put back by tbxPrice_Leave if the box
    ''' is left empty.
    ''' </summary>
    Dim tempval As Integer

    '***************** LOAD EVENTS *************************
    Private Sub frmProdSales_NewTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me) 'Uses XP theme is available
        SetColourScheme()
        ' Tax is loaded before anything can call CalcTotals, so the first added item is taxed at
        ' the current rate.
        AssignTaxValue()
        CreateGridMenu()
        ' Checking rdoCash raises its CheckedChanged handler, which also sets the group caption;
        ' PaymentType is assigned here as well so it holds Cash even when the button was already
        ' checked and no event fired.
        rdoCash.Checked = True
        PaymentType = "Cash"
    End Sub

    Private Sub frmProdSales_NewTrans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    '************ SHOW CONTEXT MENU *************************
    Private Sub CreateGridMenu()
        ' The menu is cleared before adding, so it holds a single entry; that entry uses image 3
        ' of imgList_Icons and Ctrl+R, and sends its click to mnuRemoveItem_Click.
        Dim click As EventHandler = New EventHandler(AddressOf mnuRemoveItem_Click)
        gsmnustyle3.CMenuItem.SetImageList = imgList_Icons

        Me.cntxtMnuGrid.MenuItems.Clear()
        With Me.cntxtMnuGrid.MenuItems
            .Add(New gsmnustyle3.CMenuItem(3, "&Remove Item  ", click, Shortcut.CtrlR, False))
        End With '.MenuItems
    End Sub

    '***************** USER DEFINED FUNCTIONS  *************************
    Private Function IsItemAdded(ByVal RefNo As String) As Boolean
        ' Compares RefNo with column 1 of each listed row, ignoring case, and stops at the first
        ' match after showing the error, returning True. An empty list or no match returns False.
        ' It runs before AddItem so a reference already in the sale is not looked up again.
        Dim a As Integer
        Dim Flag As Boolean = False
        With lstviewSaleItems
            For a = 0 To lstviewSaleItems.Items.Count - 1
                If UCase(RefNo) = UCase(lstviewSaleItems.Items(a).SubItems(1).Text) Then
                    MessageBox.Show("This item is already added!. Please adjust the quanity of the existing item if the customer is taking more than 1.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Flag = True
                    Return Flag
                Else
                    Flag = False
                End If
            Next
        End With
        Return Flag
    End Function

    ''' <summary>
    ''' Reads TAX_PERCENT through ExecuteScalar, which yields the first column of the first row, so
    ''' with several active rows only the first counts. With no active row the scalar is Nothing and
    ''' CDbl gives 0, so no tax is charged. A null value makes CDbl throw; the error is reported and
    ''' TaxValue keeps its previous value.
    ''' </summary>
    Friend Sub AssignTaxValue()
        Dim SQLCommand As OleDbCommand
        Dim SQL As String

        Try
            SQL = "SELECT VJ_TAX_OPTIONS.TAX_PERCENT FROM VJ_TAX_OPTIONS WHERE (VJ_TAX_OPTIONS.ACTIVE = True )"
            SQLCommand = New OleDbCommand(SQL, VJDBConn)
            TaxValue = CDbl(SQLCommand.ExecuteScalar)
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Assigning Tax Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every line total as unit price times quantity, then the sums, all from the list
    ''' text, so it must run after any change to rows or quantities. Example with TaxValue 0.1: a
    ''' single row at 4.00 with quantity 3 gives a line of 12.00, subtotal 12.00, tax 1.20 and total
    ''' 13.20, and a tender of 20.00 leaves change of 6.80.
    ''' </summary>
    Friend Sub CalcTotals()
        Dim a As Integer
        Dim SubTotal As Double

        Try
            With lstviewSaleItems
                If .Items.Count > 0 Then
                    'Execute the following code If there are products added to the listview
                    For a = 0 To .Items.Count - 1
                        ' Column 4 holds formatted currency text that CDbl reads back; CInt on
                        ' column 5 rounds a fractional quantity before multiplying.
                        .Items(a).SubItems(6).Text = FormatCurrency(CDbl(.Items(a).SubItems(4).Text) * CInt(.Items(a).SubItems(5).Text), 2, , , )
                        SubTotal = CDbl(SubTotal) + CDbl(.Items(a).SubItems(6).Text)
                    Next
                    lblSubTotal.Text = FormatCurrency(SubTotal, 2, , , )
                    lblTaxValue.Text = FormatCurrency(SubTotal * CDbl(Me.TaxValue), 2, , , )
                    ' The total is parsed from the already rounded label texts, so it matches the
                    ' shown subtotal plus the shown tax.
                    lblTotal.Text = FormatCurrency(CDbl(lblSubTotal.Text) + CDbl(lblTaxValue.Text), 2, , , )
                    ' A blank or non-numeric tender becomes 0.00 so the change line below can
                    ' parse it; the change then shows the negative of the total.
                    If Not IsNumeric(tbxTender.Text) Then
                        tbxTender.Text = FormatCurrency(0, 2, , , )
                    End If
                    tbxChange.Text = FormatCurrency(CDbl(tbxTender.Text) - CDbl(lblTotal.Text), 2, , , )
                Else
                    'Execute this code if "No Product Items" have been added
                    lblSubTotal.Text = FormatCurrency(0, 2, , , )
                    ' With no rows every figure, including the tender, is reset to 0.00.
                    lblTotal.Text = FormatCurrency(0, 2, , , )
                    tbxChange.Text = FormatCurrency(0, 2, , , )
                    lblTaxValue.Text = FormatCurrency(0, 2, , , )
                    tbxTender.Text = FormatCurrency(0, 2, , , )
                End If
            End With
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Calculating Totals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the reference with a positional parameter (OleDb binds ? placeholders by order, not
    ''' by name) and uses only the first matching row. An unknown or sold reference adds nothing;
    ''' otherwise a row is appended in the column layout that CalcTotals and Process read by index.
    ''' Except on the early exit, the method ends by recomputing totals and clearing and focusing
    ''' the reference box for the next entry.
    ''' </summary>
    Private Sub AddItem(ByVal RefNo As String)
        SubMain.WaitCursor()
        Try
            Dim SQLDataAdpt As OleDbDataAdapter
            Dim SQLRecordSet As DataSet
            Dim SQL As String
            Dim Stock, ItemId, ReorderLevel As Integer
            Dim LineTotal As Double
            Dim ProdName, ProdId, ProdType As String

            SQL = "SELECT * FROM VJ_PRODUCTS WHERE PROD_REF = ?"
            SQLDataAdpt = New OleDbDataAdapter(SQL, SubMain.VJDBConn)
            SQLDataAdpt.SelectCommand.Parameters.AddWithValue("@PROD_REF", RefNo)
            SQLRecordSet = New DataSet
            SQLDataAdpt.Fill(SQLRecordSet)
            Select Case SQLRecordSet.Tables(0).Rows.Count
                Case 0
                    'There are no records for that reference number.
                    SubMain.BallonError("Video Junky:", "This reference number does not exist.", tbxRefNo)
                    tbxRefNo.Focus()
                Case Else
                    If NullHelper(SQLRecordSet.Tables(0).Rows(0).Item("STATUS")) = "SOLD" Then
                        'ITEM IS ALREADY BEEN SOLD
                        MessageBox.Show("This item has already been sold.", "Video Junky: Sales", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        tbxRefNo.Focus()
                    Else
                        'This product has NOT been sold, so it can be added.
                        ProdId = CStr((SQLRecordSet.Tables(0).Rows(0).Item("PROD_ID")))
                        ProdName = NullHelper(SQLRecordSet.Tables(0).Rows(0).Item("PROD_NAME"))
                        ProdType = NullHelper(SQLRecordSet.Tables(0).Rows(0).Item("PROD_TYPE"))
                        LineTotal = CDbl(SQLRecordSet.Tables(0).Rows(0).Item("SELLING_PRICE"))
                        Stock = CInt(SQLRecordSet.Tables(0).Rows(0).Item("CURRENT_STOCK"))
                        ItemId = CInt(SQLRecordSet.Tables(0).Rows(0).Item("ITEM_ID"))
                        ReorderLevel = CInt(SQLRecordSet.Tables(0).Rows(0).Item("REORDER_LEVEL"))
                        If NullHelper(SQLRecordSet.Tables(0).Rows(0).Item("STATUS")) = "SOLD" And ItemId <> 0 Then
                            MessageBox.Show("This item has been sold already. You cannot add this item.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            ' This only warns, and the row is still added. Example: stock 5,
                            ' quantity 2 and reorder level 4 give 3, which is below 4, so the
                            ' warning shows. A non-numeric quantity makes CInt throw, so no row is
                            ' added.
                            If Stock - CInt(tbxQty.Text) < ReorderLevel Then
                                MessageBox.Show("The current stock level is currently below the reorder level." & Chr(13) & Chr(10), "Video Junky: Stock Management", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If

                        With lstviewSaleItems
                            ' Items.Add creates the row with the product id as column 0, and each
                            ' SubItems.Add appends to that newest row, so the order of these calls
                            ' fixes the column indexes used elsewhere.
                            .Items.Add(ProdId)
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(RefNo)
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(ProdName)
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(ProdType)
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(FormatCurrency(LineTotal, 2, , , )) '4 = LineTotal for each qty of an item
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(tbxQty.Text) '5 = Qty of item, which will init be set to 1
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(CStr(0)) '6 = This is the SubTotal for that line item has Qty * UnitPrice
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(CStr(ItemId)) '7 = Item Id(FK) for initiating rel to Rental Items
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(CStr(Stock)) '8 = current stock level
                            .Items(lstviewSaleItems.Items.Count - 1).SubItems.Add(CStr(ReorderLevel)) '9 = reorder level
                        End With 'lstviewSaleItems
                    End If
            End Select
            CalcTotals()
            tbxRefNo.Text = ""
            tbxRefNo.Focus()
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Adding an Item", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Reads display settings from the config file beside the executable and applies them only when
    ''' EnableColourScheme is exactly TRUE; otherwise the designer colours stay. The font colour
    ''' reaches the direct children of BlendPanel1 only, not controls nested inside them. A BlendDir
    ''' other than the four named directions leaves the blend unchanged. A bad colour string throws
    ''' and is reported, and settings applied before it stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim tempObj As clsConfigSettingClass
        Dim myControl As Control
        Dim SchemeType As String
        Try
            tempObj = New clsConfigSettingClass
            tempObj.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If tempObj.MyGet("EnableColourScheme") = "TRUE" Then
                If tempObj.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(tempObj.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                For Each myControl In Me.BlendPanel1.Controls
                    myControl.ForeColor = ColorTranslator.FromHtml(tempObj.MyGet("FontColour"))
                Next
                SchemeType = tempObj.MyGet("BlendDir")
                If SchemeType = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(tempObj.MyGet("StartColour")), ColorTranslator.FromHtml(tempObj.MyGet("EndColour")))
                ElseIf SchemeType = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(tempObj.MyGet("StartColour")), ColorTranslator.FromHtml(tempObj.MyGet("EndColour")))
                ElseIf SchemeType = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(tempObj.MyGet("StartColour")), ColorTranslator.FromHtml(tempObj.MyGet("EndColour")))
                ElseIf SchemeType = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(tempObj.MyGet("StartColour")), ColorTranslator.FromHtml(tempObj.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    '******************* MAIN LOGIC SECTION *****************
    Private Function TotalIncome(ByVal ItemId As String, ByRef MyTransaction As OleDbTransaction) As Double
        'Obtains the total income of the rental item
        Dim SQLCommand As New OleDbCommand("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE (ITEM_ID = ? )", SubMain.VJDBConn)
        ' Runs on the caller's transaction. A command on a connection with a pending local
        ' transaction must carry that transaction, and this also lets the read see writes made
        ' earlier in the same sale. No matching row gives Nothing, which CDbl turns into 0.
        SQLCommand.Parameters.AddWithValue("@ITEM_ID", CInt(ItemId))
        SQLCommand.Transaction = MyTransaction
        TotalIncome = CDbl(SQLCommand.ExecuteScalar)
    End Function

    ''' <summary>
    ''' Writes the sale as one database transaction in a fixed order: the header row and its
    ''' generated id, then for each list row the line insert, a stock read and update, and a rental
    ''' income update where the row has a rental item id. Any failure in that sequence rolls back
    ''' everything written for the sale. Afterwards the entry groups are disabled and cmdNew is
    ''' enabled, so each form instance handles one sale.
    ''' </summary>
    Private Sub Process()
        Call SubMain.WaitCursor()
        ' Refreshes the labels first because the header values are parsed from them.
        CalcTotals()
        Try
            Dim NoRowsAff As Short
            Dim Count As Integer
            Dim SQL As String
            Dim SQLCommand As OleDbCommand
            Dim SQLCommand1 As OleDbCommand
            Dim SQLCommand2 As OleDbCommand
            Dim SQLCommand3 As OleDbCommand
            Dim SQLCommand4 As OleDbCommand
            Dim ScalarReturn As Object
            Dim Quantity As Double
            Dim currRemainingStock As Object
            Dim NewIncome As Double
            Dim SQLTransact As OleDbTransaction

            'Start Processing the Transaction
            If lstviewSaleItems.Items.Count = 0 Then
                'There are no items added so exit sub
                SubMain.BallonError("Video Junky", "Please add items.", tbxRefNo)
                Exit Sub
            Else
                ' Every command below is given this transaction so they commit or roll back
                ' together.
                SQLTransact = VJDBConn.BeginTransaction
                Try
                    'Insert into Prod_Sales_Header
                    SQL = "INSERT INTO VJ_PROD_SALES_HEADER " & _
                    " (LAST_UPD_PSN, PAYMENT_TYPE, SUBTOTAL, TAX, TOTAL_AMOUNT) " & _
                    " VALUES (?, ?, ?, ?, ? )"
                    SQLCommand1 = New OleDbCommand(SQL, VJDBConn)
                    SQLCommand1.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))
                    SQLCommand1.Parameters.AddWithValue("@PAYMENT_TYPE", If(PaymentType, ""))
                    SQLCommand1.Parameters.AddWithValue("@SUBTOTAL", CDbl(lblSubTotal.Text))
                    SQLCommand1.Parameters.AddWithValue("@TAX", CDbl(lblTaxValue.Text))
                    SQLCommand1.Parameters.AddWithValue("@TOTAL_AMOUNT", CDbl(lblTotal.Text))
                    SQLCommand1.Transaction = SQLTransact
                    NoRowsAff = CShort(SQLCommand1.ExecuteNonQuery) 'Executes the above listed SQL INSERT command

                    'Retrieve last inserted AutoNumber
                    SQLCommand = New OleDbCommand("SELECT @@IDENTITY", VJDBConn)
                    ' @@IDENTITY returns the last autonumber generated on this connection, here
                    ' the header just inserted; it becomes SALE_ID on every line row.
                    SQLCommand.Transaction = SQLTransact
                    ScalarReturn = SQLCommand.ExecuteScalar

                    'Loop thru the list of items to be added
                    With lstviewSaleItems
                        For Count = 0 To .Items.Count - 1
                            SQL = "INSERT INTO VJ_PROD_SALES_ITEMS " & _
                                " (LINETOTAL, PROD_ID, PROD_NAME, PROD_TYPE, QTY, SALE_ID, UNIT_PRICE, ITEM_ID) " & _
                                " VALUES (?, ?, ?, ?, ?, ?, ?, ? )"
                            SQLCommand3 = New OleDbCommand(SQL, VJDBConn)
                            SQLCommand3.Parameters.AddWithValue("@LINETOTAL", CDbl(.Items(Count).SubItems(6).Text))
                            SQLCommand3.Parameters.AddWithValue("@PROD_ID", CInt(.Items(Count).Text))
                            SQLCommand3.Parameters.AddWithValue("@PROD_NAME", .Items(Count).SubItems(2).Text)
                            SQLCommand3.Parameters.AddWithValue("@PROD_TYPE", .Items(Count).SubItems(3).Text)
                            SQLCommand3.Parameters.AddWithValue("@QTY", CInt(.Items(Count).SubItems(5).Text))
                            SQLCommand3.Parameters.AddWithValue("@SALE_ID", ScalarReturn)
                            SQLCommand3.Parameters.AddWithValue("@UNIT_PRICE", CDbl(.Items(Count).SubItems(4).Text))
                            SQLCommand3.Parameters.AddWithValue("@ITEM_ID", CInt(.Items(Count).SubItems(7).Text))
                            SQLCommand3.Transaction = SQLTransact
                            NoRowsAff = NoRowsAff + CShort(SQLCommand3.ExecuteNonQuery)
                            'Update Stock Level for the selected item
                            SQL = "SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?"
                            SQLCommand4 = New OleDbCommand(SQL, VJDBConn)
                            SQLCommand4.Parameters.AddWithValue("@PROD_ID", CInt(.Items(Count).Text))
                            SQLCommand4.Transaction = SQLTransact
                            ' Stock is read fresh inside the transaction rather than taken from
                            ' column 8, then reduced by the line quantity. Example: 10 in stock
                            ' and a quantity of 3 stores 7.
                            Quantity = CDbl(SQLCommand4.ExecuteScalar)
                            currRemainingStock = Quantity - CInt(.Items(Count).SubItems(5).Text)
                            ' A rental item id of 0 means the product is not tied to a rental
                            ' copy, so only the stock changes. Otherwise the product is also
                            ' marked SOLD, which AddItem checks in order to refuse it later.
                            If CDbl(.Items(Count).SubItems(7).Text) = 0 Then
                                'Execute this code if no rental Item Id is attached.
                                SQL = "UPDATE VJ_PRODUCTS SET  CURRENT_STOCK = ? WHERE PROD_ID = ?"
                            Else
                                'MOdify Prod Table to show that the item has been sold. 
                                SQL = "UPDATE VJ_PRODUCTS SET  CURRENT_STOCK = ?, STATUS = 'SOLD' WHERE PROD_ID = ?"
                            End If
                            SQLCommand2 = New OleDbCommand(SQL, VJDBConn)
                            SQLCommand2.Parameters.AddWithValue("@CURRENT_STOCK", currRemainingStock)
                            SQLCommand2.Parameters.AddWithValue("@PROD_ID", CInt(.Items(Count).Text))
                            SQLCommand2.Transaction = SQLTransact
                            NoRowsAff = NoRowsAff + CShort(SQLCommand2.ExecuteNonQuery)
                            'Only execute the following code if the item has any rental
                            If CDbl(.Items(Count).SubItems(7).Text) <> 0 Then
                                ' Adds this line's total to the rental item's running income.
                                ' Example: 50.00 already recorded plus a line of 12.00 stores
                                ' 62.00.
                                NewIncome = CDbl(TotalIncome(.Items(Count).SubItems(7).Text, SQLTransact)) + CDbl(.Items(Count).SubItems(6).Text)
                                SQL = "UPDATE VJ_RENTAL_ITEMS SET  TOTAL_INCOME = ?  WHERE (ITEM_ID = ? )"
                                SQLCommand4 = New OleDbCommand(SQL, VJDBConn)
                                SQLCommand4.Parameters.AddWithValue("@TOTAL_INCOME", NewIncome)
                                SQLCommand4.Parameters.AddWithValue("@ITEM_ID", CInt(.Items(Count).SubItems(7).Text))
                                SQLCommand4.Transaction = SQLTransact
                                NoRowsAff = NoRowsAff + CShort(SQLCommand4.ExecuteNonQuery)
                            End If
                        Next
                    End With
                    SQLTransact.Commit()
                Catch Excep1 As Exception
                    ' Undoes the header, lines and updates already executed for this sale.
                    SQLTransact.Rollback()
                    SubMain.AppErrors("Unable to process database transaction: " & Excep1.Message, Excep1.Source.ToString, "Processing New Sale Transaction", Me.Name.ToString)
                End Try
                ' Runs after either the commit or the rollback, locking the entry controls on this
                ' form.
                cmdNew.Enabled = True
                cmdProcess.Enabled = False
                grpEnterRefNo.Enabled = False
                grpPaymentType.Enabled = False
                lstviewSaleItems.Enabled = False
                grpQty.Enabled = False
                grpTender.Enabled = False
                grpTotals.Enabled = False
            End If
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Processing the sale", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    '***************** BUTTON CLICK EVENTS SECTION *****************
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The duplicate check runs first, so a reference already listed gives a message and no
    ''' database lookup.
    ''' </summary>
    Private Sub cmdFindnAdd_Click() Handles cmdFindnAdd.Click
        If Not IsItemAdded(tbxRefNo.Text) Then AddItem(tbxRefNo.Text)
    End Sub

    Private Sub cmdProcess_Click() Handles cmdProcess.Click
        Process()
    End Sub

    ''' <summary>
    ''' Starts the next sale by opening a fresh instance of this form under the same MDI parent and
    ''' closing this one, so no fields, rows or totals carry over.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Call SubMain.WaitCursor()
        Try
            Dim newFrm As frmProdSales_NewTrans
            newFrm = New frmProdSales_NewTrans
            With newFrm
                .MdiParent = SubMain.MainForm
                .Show()
            End With
            Me.Close()
        Catch Excep As Exception
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    '***************** CONTEXT MENU CLICK EVENTS *****************
    'Remove Item from Sale Option
    Private Sub mnuRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        ' Removes only the first selected row. LineNo is reset because row indexes shift after a
        ' removal, so tbxQty is bound to no row until a new selection is made.
        If lstviewSaleItems.SelectedItems.Count > 0 Then
            lstviewSaleItems.SelectedItems(0).Remove()
            LineNo = -1
            CalcTotals()
        End If
    End Sub

    Private Sub cmdProdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProdList.Click
        Call SubMain.WaitCursor()
        Try
            Dim prodListFrm As frmProd_ProductList
            prodListFrm = New frmProd_ProductList
            With prodListFrm
                .MdiParent = SubMain.MainForm
                ' Products are loaded before the form shows, and the delete and OK buttons are
                ' hidden, so the list offers neither action from here.
                .LoadProducts()
                .cmdDelete.Visible = False
                .cmdOK.Visible = False
                .Show()
            End With
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Opening Product List", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    '***************** RADIO BUTTON EVENTS SECTION *****************
    Private Sub rdoCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCash.CheckedChanged
        Try
            ' Runs on both checking and unchecking without testing Checked; each of the three
            ' payment handlers overwrites PaymentType and the group caption.
            PaymentType = "Cash"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub rdoCreditCard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCreditCard.CheckedChanged
        Try
            ' Same pattern as rdoCash_CheckedChanged, storing Credit Card.
            PaymentType = "Credit Card"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    Private Sub rdoOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOther.CheckedChanged
        Try
            ' Same pattern as rdoCash_CheckedChanged, storing Other.
            PaymentType = "Other"
            grpPaymentType.Text = "Payment Type(" & PaymentType & ")"
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Payment Type", Me.Name.ToString)
        End Try
    End Sub

    '***************** LIST VIEW EVENTS SECTION *****************
    Private Sub lstviewSaleItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewSaleItems.SelectedIndexChanged
        Try
            If lstviewSaleItems.SelectedItems.Count > 0 Then
                ' LineNo is set to -1 before the quantity is copied, so the TextChanged raised by
                ' that assignment returns early instead of writing into the previously bound row.
                ' Only then is the new row bound.
                LineNo = -1
                tbxQty.Text = lstviewSaleItems.SelectedItems(0).SubItems(5).Text
                LineNo = lstviewSaleItems.SelectedItems(0).Index
            Else
                LineNo = -1
            End If
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Sale Item Details", Me.Name.ToString)
        End Try
    End Sub

    '***************** Textbox EVENTS SECTION *****************
    Private Sub tbxQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxQty.TextChanged
        Try
            ' Without a bound row, typing changes only the box. A non-numeric entry leaves the
            ' row's quantity as it was, but the totals are still recomputed.
            If LineNo < 0 Then Exit Sub
            If IsNumeric(tbxQty.Text) Then
                lstviewSaleItems.Items(LineNo).SubItems(5).Text = tbxQty.Text
            End If
            CalcTotals()
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Sale Item Details", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxQty_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxQty.Enter
        Try
            ' Keeps the current quantity and clears the box so typing replaces it. The clear
            ' raises TextChanged, which leaves the row unchanged because empty text is not
            ' numeric.
            If IsNumeric(tbxQty.Text) Then tempval = CInt(tbxQty.Text)
            tbxQty.Text = ""
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Sale Item Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' An empty quantity goes back to the value held before the box was entered, and a
    ''' non-numeric quantity becomes 1. CInt rounds to even, so "2.6" becomes 3 and
    ''' "2.5" becomes 2. The new text fires TextChanged and updates the bound row.
    ''' </summary>
    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxQty.Leave
        Try
            ' tempval is set only in tbxQty_Enter, so it holds the quantity from the most recent
            ' entry into the box.
            If tbxQty.Text = "" And tempval > 0 Then
                tbxQty.Text = CStr(tempval)
            ElseIf tbxQty.Text = "" Or Not IsNumeric(tbxQty.Text) Then
                tbxQty.Text = CStr(1)
            Else
                tbxQty.Text = CStr(CInt(tbxQty.Text))
            End If
        Catch Excep As Exception
            SubMain.AppErrors(Excep.Message, Excep.Source.ToString, "Changing Sale Item Details", Me.Name.ToString)
        End Try
    End Sub

    '***************** Textbox TENDER EVENTS SECTION *****************
    Private Sub tbxTender_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxTender.TextChanged
        ' Change is the tender minus the displayed total, so a tender below the total gives a
        ' negative amount. Example: 10.00 against 13.20 gives -3.20 before formatting.
        If IsNumeric(tbxTender.Text) Then
            tbxChange.Text = FormatCurrency(CDbl(tbxTender.Text) - CDbl(lblTotal.Text), 2, , , )
        End If
    End Sub

    Private Sub tbxTender_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTender.Validating
        ' A numeric entry is reformatted as currency. An empty box is left as it is, and the next
        ' CalcTotals call sets it to 0.00. Any other text returns focus to the box and shows a
        ' balloon.
        If IsNumeric(tbxTender.Text) And tbxTender.Text <> "" Then
            tbxTender.Text = FormatCurrency(CDbl(tbxTender.Text), 2, , , )
        ElseIf Not IsNumeric(tbxTender.Text) And tbxTender.Text <> "" Then
            tbxTender.Focus()
            SubMain.BallonError("", "Invalid amount", tbxTender)
        End If
    End Sub

    Private Sub tbxTender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.Enter
        ' Clears the formatted amount so the user types a plain number. The clear raises
        ' TextChanged, which skips the change update because empty text is not numeric.
        tbxTender.Text = ""
    End Sub

End Class
