' Shows one rental transaction with its customer so that the rental lines can be voided. A caller
' sets CustRef and calls LoadCustDetails and LoadTransAction to fill the labels and the list view.
' VoidTransaction then reads those labels and list sub-items back as its inputs, so the loads must
' run first. Voiding writes one VJ_VOIDED_TRANSACTIONS row per list line and deletes the
' transaction header. It then either sets the contract customer's balance or prompts for a refund,
' updates the rental items, and opens a new rent-out form for any unchecked lines. Database work
' uses the shared VJDBConn connection.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Public Class frmRental_Trans_VoidRentalTrans
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Customer reference as text, set by the caller; it is converted with CDbl for SQL parameters
    ''' and to Integer for the new rent-out form, so a non-numeric value makes voiding throw.
    ''' </summary>
    Friend CustRef As String
    ''' <summary>
    ''' The photo copy currently shown in picCustPhoto, kept so it can be disposed before the next
    ''' photo is loaded.
    ''' </summary>
    Private m_Bitmap As Bitmap

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmRental_Trans_VoidRentalTrans_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetColourScheme runs after StyleXP, so the configured colours are the last ones applied.
        Call StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmRental_Trans_VoidRentalTrans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Nothing changes unless EnableColourScheme reads exactly "TRUE" (a case-sensitive string
    ''' comparison). Colours go through ColorTranslator.FromHtml, so an unparsable setting throws
    ''' and stops the remaining settings from being applied.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            'Set Colour Scheme
            Dim ConfigAppSettings As New clsConfigSettingClass

            ConfigAppSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If ConfigAppSettings.MyGet("EnableColourScheme") = "TRUE" Then

                'Command bar
                If ConfigAppSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Set Font Colour
                Dim ctl As Control
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them keep their own.
                For Each ctl In BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("FontColour"))
                Next

                'set blend panel colours
                Select Case ConfigAppSettings.MyGet("BlendDir")

                    ' A BlendDir value other than these four names leaves the current blend
                    ' unchanged.
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigAppSettings.MyGet("EndColour")))
                End Select
                ' Repaints so the new blend and colours show at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The LEFT JOIN still returns the customer row when there is no plan, with a null PLAN_NAME
    ''' passed through NullHelper. If no row matches, the labels keep their previous text.
    ''' </summary>
    Friend Sub LoadCustDetails(ByVal CustNum As String)
        WaitCursor()
        Try

            'set up local variables
            Dim strSQL As String
            Dim objVJDataAdapter As OleDbDataAdapter
            Dim objVJDataSet As DataSet
            Dim ConSet As String

            ' The stored CUST_PHOTO value is appended to this prefix to build the photo path.
            ConSet = SubMain.GetConSet(1)

            strSQL = "SELECT VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_ADDRESS, " & _
                    "VJ_CUSTOMERS.CUST_PHOTO, VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.CONTRCT_CUST, " & _
                    "VJ_CONTRACT_PLANS.PLAN_NAME  FROM VJ_CUSTOMERS LEFT JOIN VJ_CONTRACT_PLANS " & _
                    "ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLANS.PLAN_ID  WHERE (VJ_CUSTOMERS.CUST_REF = ? )"

            objVJDataAdapter = New OleDbDataAdapter(strSQL, VJDBConn)
            ' CustNum is converted with CDbl, so non-numeric text throws and is reported through
            ' AppErrors.
            objVJDataAdapter.SelectCommand.Parameters.AddWithValue("?", CDbl(CustNum))
            objVJDataSet = New DataSet
            objVJDataAdapter.Fill(objVJDataSet)

            'populate form
            If objVJDataSet.Tables(0).Rows.Count > 0 Then
                ' VoidTransaction later parses this formatted currency back with CDbl, so both
                ' depend on the same culture.
                lblBalance.Text = FormatCurrency(objVJDataSet.Tables(0).Rows(0).Item("ACC_BAL"), 2)
                lblAddress.Text = SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                lblCellNo.Text = SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("CUST_CELL_TEL"))

                ' Negative balances show in red; the test relies on VB converting the formatted
                ' text back to a number.
                If lblBalance.Text < 0 Then
                    Dim sColour As New Color
                    lblBalance.ForeColor = System.Drawing.Color.Red
                End If
                lblIDNumber.Text = SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("CUST_ID_NO"))

                If objVJDataSet.Tables(0).Rows(0).Item("CONTRCT_CUST") = True Then
                    lblContractCust.Text = "YES"
                Else
                    lblContractCust.Text = "NO"
                End If

                lblPlanName.Text = SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("PLAN_NAME"))

                ' The photo is loaded only when the file exists; otherwise the picture box keeps
                ' whatever it showed.
                If File.Exists(ConSet & SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("CUST_PHOTO"))) Then
                    LoadUnlockedPhoto(ConSet & SubMain.NullHelper(objVJDataSet.Tables(0).Rows(0).Item("CUST_PHOTO")))
                End If
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Details", Me.Name.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sub-items end up as 0 ITEM_REF, 1 TITLE, 2 ITEM_TYPE, 3 day count, 4 unit price, 5 line
    ''' price, 6 due date, 7 TOTAL_INCOME, 8 ITEM_ID. UpdateRentalItems and VoidTransaction read 5,
    ''' 7 and 8 by index, so reordering them breaks those methods. lblRentedDTE must already hold a
    ''' date for the day count.
    ''' </summary>
    Friend Sub LoadTransAction(ByVal TransNo As String)
        WaitCursor()
        Try

            'set up local variables
            Dim strSQL As String
            Dim objVJDataAdapter As OleDbDataAdapter
            Dim objVJDataSet As DataSet
            Dim c As Integer

            ' clear all items
            lstviewRentals.Items.Clear()

            ' Because the header is LEFT JOINed to its items, a header with no items still returns
            ' one row whose item columns are null.
            strSQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, " & _
                "VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.TOTAL_INCOME  " & _
                "FROM VJ_RENTAL_TRANS_HEADER LEFT JOIN (VJ_RENTAL_TRANS_ITEMS " & _
                "LEFT JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & _
                "VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  WHERE (VJ_RENTAL_TRANS_HEADER." & _
                "RENTL_TRANS_ID = ? )"

            objVJDataAdapter = New OleDbDataAdapter(strSQL, VJDBConn)
            objVJDataAdapter.SelectCommand.Parameters.AddWithValue("?", CDbl(TransNo))
            objVJDataSet = New DataSet
            objVJDataAdapter.Fill(objVJDataSet)

            'populate form
            If objVJDataSet.Tables(0).Rows.Count > 0 Then

                For c = 0 To objVJDataSet.Tables(0).Rows.Count - 1
                    ' Items(c) matches row c only because the list was cleared above.
                    lstviewRentals.Items.Add(objVJDataSet.Tables(0).Rows(c).Item("ITEM_REF"))
                    lstviewRentals.Items(c).SubItems.Add(objVJDataSet.Tables(0).Rows(c).Item("TITLE"))
                    lstviewRentals.Items(c).SubItems.Add(objVJDataSet.Tables(0).Rows(c).Item("ITEM_TYPE"))
                    ' Whole days from the rented date to the due date; for example, rented on the
                    ' 1st and due on the 4th gives 3.
                    lstviewRentals.Items(c).SubItems.Add(DateDiff(DateInterval.Day, CDate(lblRentedDTE.Text), CDate(objVJDataSet.Tables(0).Rows(c).Item("RENTL_DUE_DTE"))))
                    ' The unit price is derived from the line price and the day count just written
                    ' to sub-item 3. For example, 30.00 over 3 days shows 10.00.
                    ' A same-day rental counts as one day here.
                    lstviewRentals.Items(c).SubItems.Add(FormatCurrency((objVJDataSet.Tables(0).Rows(c).Item("RENTL_PRICE") / If(CInt(lstviewRentals.Items(c).SubItems.Item(3).Text) = 0, 1, CInt(lstviewRentals.Items(c).SubItems.Item(3).Text))), 2))
                    ' Stored as formatted currency; VoidTransaction and UpdateRentalItems parse it
                    ' back to a number.
                    lstviewRentals.Items(c).SubItems.Add(FormatCurrency(objVJDataSet.Tables(0).Rows(c).Item("RENTL_PRICE"), 2))
                    lstviewRentals.Items(c).SubItems.Add(Format(objVJDataSet.Tables(0).Rows(c).Item("RENTL_DUE_DTE"), "dd/MM/yy"))
                    lstviewRentals.Items(c).SubItems.Add(objVJDataSet.Tables(0).Rows(c).Item("TOTAL_INCOME"))
                    lstviewRentals.Items(c).SubItems.Add(objVJDataSet.Tables(0).Rows(c).Item("ITEM_ID"))
                Next

                ' set the count field
                lblCountRentedItems.Text = objVJDataSet.Tables(0).Rows.Count
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Transaction", Me.Name.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The file is read fully into memory and redrawn onto a new bitmap, so the displayed image
    ''' holds no lock on the file. The previous bitmap is disposed before it is replaced.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the picture from the file.
        If (m_Bitmap IsNot Nothing) Then
            m_Bitmap.Dispose() ' free any previously loaded bitmap
        End If
        Dim bm_from_file As New Bitmap(New MemoryStream(File.ReadAllBytes(file_name)))

        ' Make a copy of the bitmap.
        m_Bitmap = New Bitmap( _
         bm_from_file.Width, bm_from_file.Height)

        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm_from_file, 0, 0, bm_from_file.Width, bm_from_file.Height)
        gr.Dispose()
        bm_from_file.Dispose()

        ' Display the result on the PictureBox.
        Me.picCustPhoto.Image = m_Bitmap
    End Sub

    ''' <summary>
    ''' For every list line, checked or not, sets TOTAL_INCOME to sub-item 7 minus sub-item 5 and
    ''' marks the item 'IN'. For example, an income of 120.00 and a line price of 30.00 store 90.00.
    ''' </summary>
    Private Sub UpdateRentalItems()
        Dim objCommand As New OleDbCommand
        objCommand.Connection = VJDBConn

        Dim retValue As Integer
        Dim TotalAmount As Double = 0

        For x As Integer = 0 To Me.lstviewRentals.Items.Count - 1
            TotalAmount = CType(Me.lstviewRentals.Items(x).SubItems(7).Text, Double) - CType(Me.lstviewRentals.Items(x).SubItems(5).Text, Double)

            objCommand.CommandText = "UPDATE VJ_RENTAL_ITEMS SET TOTAL_INCOME = ? " & _
                " , ITEM_RENTL_STATUS = 'IN' WHERE ITEM_ID = ?"
            ' OleDb binds '?' by position, so without clearing, the parameters from earlier lines
            ' would pile up ahead of the new ones.
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("?", TotalAmount)
            objCommand.Parameters.AddWithValue("?", CType(Me.lstviewRentals.Items(x).SubItems(8).Text, Double))

            retValue += objCommand.ExecuteNonQuery

        Next
    End Sub


    ''' <summary>
    ''' Needs at least one checked line. Only a Yes answer proceeds; No and Cancel leave everything
    ''' untouched.
    ''' </summary>
    Private Sub VoidTransaction()
        WaitCursor()
        Try
            Dim x As Integer

            If Me.lstviewRentals.CheckedItems.Count = 0 Then
                Call BallonError("Video Junky: Void Rental Transaction", "There are no rental Items selected. Please select rental items to void.", Me.lstviewRentals)
                Exit Sub
            End If

            Dim userResponse As DialogResult

            userResponse = MessageBox.Show("Are you sure you want to void these selected Items?", _
                                                     "Video Junky: Void Rental Transaction", _
                                                     MessageBoxButtons.YesNoCancel, _
                                                     MessageBoxIcon.Question)


            If userResponse = Windows.Forms.DialogResult.Yes Then
                Dim strSQL As String
                Dim updateCmd As OleDbCommand
                Dim intAffected As Integer

                Dim newBalance As Double
                Dim OldBalance As Double

                ' For Contract payments, the figure is the transaction total plus the displayed
                ' balance. For example, a total of 30.00 and a balance of -50.00 give -20.00.
                ' Other payment types record 0.
                If Me.lblPaymentType.Text = "Contract" Then
                    OldBalance = CDbl(Me.lblTotal.Text) + CDbl(Me.lblBalance.Text)
                Else
                    OldBalance = 0
                End If

                ' Loops over all list lines, so every line of the transaction gets a voided row,
                ' with its own item id and price from sub-items 8 and 5.
                For x = 0 To Me.lstviewRentals.Items.Count - 1

                    'insert into voided transactions
                    strSQL = "INSERT INTO VJ_VOIDED_TRANSACTIONS (RENTL_TRANS_ID, ITEM_ID, TRANS_PAYMENT_TYPE, " & _
                        "RENTED_DTE,  TAX_AMOUNT, VOID_COST, CUST_REF, CUST_OLDBALANCE, PLAN_NAME, " & _
                        " TRANS_CREATED_BY, TRANS_CREATED_DTE, VOID_BY, CUST_NEWBALANCE) " & _
                        " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? )"

                    updateCmd = New OleDbCommand(strSQL, VJDBConn)
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.lblTransNo.Text))
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.lstviewRentals.Items(x).SubItems(8).Text))
                    updateCmd.Parameters.AddWithValue("?", Me.lblPaymentType.Text)
                    updateCmd.Parameters.AddWithValue("?", Me.lblRentedDTE.Text)
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.lblTax.Text))
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.lstviewRentals.Items(x).SubItems(5).Text))
                    updateCmd.Parameters.AddWithValue("?", CDbl(CustRef))
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.lblBalance.Text))
                    updateCmd.Parameters.AddWithValue("?", Me.lblPlanName.Text)
                    updateCmd.Parameters.AddWithValue("?", Me.lblCreatedBy.Text)
                    updateCmd.Parameters.AddWithValue("?", Me.lblCreatedDTE.Text)
                    ' A null CurrUser is recorded as an empty string.
                    updateCmd.Parameters.AddWithValue("?", If(CurrUser, String.Empty))
                    updateCmd.Parameters.AddWithValue("?", OldBalance)
                    intAffected = CType(updateCmd.ExecuteNonQuery, Short)
                Next

                'delete transaction
                strSQL = "DELETE FROM VJ_RENTAL_TRANS_HEADER WHERE RENTL_TRANS_ID = ?"
                updateCmd = New OleDbCommand(strSQL, VJDBConn)
                updateCmd.Parameters.AddWithValue("?", CDbl(Me.lblTransNo.Text))
                intAffected = updateCmd.ExecuteNonQuery

                If Me.lblPaymentType.Text = "Contract" Then
                    ' Same sum as the Contract figure above, written to the customer's ACC_BAL.
                    newBalance = CDbl(Me.lblTotal.Text) + CDbl(Me.lblBalance.Text)
                    strSQL = "UPDATE VJ_CUSTOMERS SET ACC_BAL = ? " & _
                        "  WHERE CUST_REF = ?"
                    updateCmd = New OleDbCommand(strSQL, VJDBConn)
                    updateCmd.Parameters.AddWithValue("?", newBalance)
                    updateCmd.Parameters.AddWithValue("?", CDbl(Me.CustRef))
                    intAffected = intAffected + updateCmd.ExecuteNonQuery
                Else
                    ' Non-contract payments leave the account balance alone; the operator is told
                    ' to refund the full total.
                    MessageBox.Show("Transaction: " & Me.lblPaymentType.Text & _
                                                      ControlChars.NewLine & ControlChars.NewLine & _
                                                      " Please refund the customer with " & _
                                                          FormatCurrency(CDbl(Me.lblTotal.Text), 2) & " ", "Video Junky: Void Rental Transaction", _
                                                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Item income and status are updated after the header delete and balance handling.
                Call UpdateRentalItems()

                ' When some lines were left unchecked, a new rent-out form is opened for the same
                ' customer and those items are added to it.
                If Me.lstviewRentals.CheckedItems.Count < Me.lstviewRentals.Items.Count Then
                    NewRentalTrans = New frmRental_Trans_NewRentout
                    With NewRentalTrans
                        .MdiParent = MainForm
                        .lblName.Text = lblName.Text
                        .lblSurname.Text = lblSurname.Text
                        .lblIDNumber.Text = lblIDNumber.Text
                        .lblCellNumber.Text = lblCellNo.Text
                        .lblAddress.Text = lblAddress.Text
                        ' CustRef is set before GetCustDetails, which is passed the same value.
                        .CustRef = CType(CustRef, Integer)
                        ' The default return date is one day from now.
                        .dtpReturnDate.Value = DateAdd(DateInterval.Day, 1, Now())   'Default Return date
                        .CalcTotals()
                        .AssignTaxValue()
                        .GetCustDetails(.CustRef)
                        .LoadRentersList()
                        .picCustPhoto.Image = picCustPhoto.Image
                        .Show()
                        Dim c As Integer

                        ' Items are added only after Show, and only the unchecked lines are
                        ' carried over.
                        For c = 0 To Me.lstviewRentals.Items.Count - 1
                            If Not Me.lstviewRentals.Items(c).Checked Then
                                .AddItem(Me.lstviewRentals.Items(c).Text)
                            End If
                        Next
                    End With
                End If

                ' Disabling these controls stops the same transaction from being voided twice from
                ' this form.
                Me.lstviewRentals.Enabled = False
                Me.cmdVoidTransaction.Enabled = False
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Voiding Transaction", Me.Name.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdVoidTransaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVoidTransaction.Click
        Call VoidTransaction()
    End Sub

    ''' <summary>
    ''' Moves lblNote left 10 pixels per tick; once its left edge reaches 0 or less, it jumps back
    ''' to 770.
    ''' </summary>
    Private Sub timerAnimation_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerAnimation.Tick
        If Me.lblNote.Left > 0 Then
            Me.lblNote.Left = Me.lblNote.Left - 10
        Else
            Me.lblNote.Left = 770
        End If
    End Sub
End Class
