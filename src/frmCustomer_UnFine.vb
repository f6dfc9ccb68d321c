' Shows one customer's account details and fine history, and lets the user delete ticked fines.
' When a fine is deleted, its amount is added back to the customer's balance, and if the fine was
' paid, the amount is also taken off the rented item's total income. LoadCustDetails and LoadFines
' query the shared connection VJDBConn by customer reference and fill the labels and the list
' view. DeleteFines reads that list view back by column position, so it depends on the column
' order LoadFines builds. Each ticked fine gets its own transaction, and afterwards both loaders
' are called again with CustRef to refresh the screen.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmCustomer_UnFine

    ''' <summary>
    ''' Holds the customer photo currently shown in picCustPhoto; LoadUnlockedPhoto disposes it
    ''' before replacing it.
    ''' </summary>
    Dim m_Bitmap As Bitmap 'Bitmap to be displayed
    ''' <summary>
    ''' DeleteFines reloads the form with this reference after its changes, so it must name the
    ''' customer whose fines are listed.
    ''' </summary>
    Friend CustRef As String

    ''' <summary>
    ''' Applies the general styling first, then the configurable colours from the config file.
    ''' </summary>
    Private Sub frmCustomer_UnFine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)

        SetColourScheme()
    End Sub

    Private Sub frmCustomer_UnFine_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads colour settings from Video_Junky.config in the startup folder and changes nothing
    ''' unless EnableColourScheme is exactly "TRUE". Colours are parsed with
    ''' ColorTranslator.FromHtml, so values such as "#336699" or named colours are accepted. A
    ''' missing file, missing key or bad colour falls into the catch and is reported through
    ''' AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim MyReadConfig As clsConfigSettingClass
        Dim FormControl As Control

        Try
            MyReadConfig = New clsConfigSettingClass

            MyReadConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If MyReadConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If MyReadConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(MyReadConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour; controls nested
                ' inside those children are not visited.
                For Each FormControl In BlendPanel1.Controls
                    FormControl.ForeColor = ColorTranslator.FromHtml(MyReadConfig.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four cases leaves the panel's existing
                ' blend as it is.
                Select Case MyReadConfig.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(MyReadConfig.MyGet("StartColour")), ColorTranslator.FromHtml(MyReadConfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(MyReadConfig.MyGet("StartColour")), ColorTranslator.FromHtml(MyReadConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(MyReadConfig.MyGet("StartColour")), ColorTranslator.FromHtml(MyReadConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(MyReadConfig.MyGet("StartColour")), ColorTranslator.FromHtml(MyReadConfig.MyGet("EndColour")))
                End Select

                Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail labels from the first row returned for the customer; if no row matches, the
    ''' labels keep their previous values.
    ''' </summary>
    Friend Sub LoadCustDetails(ByVal CustNum As String)
        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyDataSource As DataSet
        Dim SQLCMD As String
        Dim PhotoFolder As String

        WaitCursor()

        Try
            ' The folder is joined to the stored photo file name with no separator added, so this
            ' setting must end with a path separator.
            PhotoFolder = GetConSet(1)

            ' The LEFT JOIN still returns the customer when there is no matching contract plan,
            ' with PLAN_NAME as null.
            SQLCMD = "SELECT VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_PHOTO, VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.CONTRCT_CUST, VJ_CONTRACT_PLANS.PLAN_NAME " & _
                            " FROM VJ_CUSTOMERS LEFT JOIN VJ_CONTRACT_PLANS ON VJ_CUSTOMERS.PLAN_ID = VJ_CONTRACT_PLANS.PLAN_ID " & _
                            " WHERE (VJ_CUSTOMERS.CUST_REF = ? )"

            MyDataAdapter = New OleDbDataAdapter(SQLCMD, VJDBConn)
            ' OleDb binds "?" markers by position, so parameters must be added in the order the
            ' markers appear.
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("?", CustNum)
            MyDataSource = New DataSet

            MyDataAdapter.Fill(MyDataSource)

            If MyDataSource.Tables(0).Rows.Count > 0 Then
                lblBalance.Text = FormatCurrency(MyDataSource.Tables(0).Rows(0).Item("ACC_BAL"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                lblAddress.Text = NullHelper(MyDataSource.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                lblCellNo.Text = NullHelper(MyDataSource.Tables(0).Rows(0).Item("CUST_CELL_TEL"))

                ' The sign is tested by converting the formatted currency text back to a number,
                ' so a negative balance such as -12.5 turns the label red.
                If CDbl(lblBalance.Text) < 0 Then
                    lblBalance.ForeColor = System.Drawing.Color.Red
                Else
                    lblBalance.ResetForeColor()
                End If

                lblIDNumber.Text = NullHelper(MyDataSource.Tables(0).Rows(0).Item("CUST_ID_NO"))

                If MyDataSource.Tables(0).Rows(0).Item("CONTRCT_CUST") = True Then
                    lblContractCust.Text = "YES"
                Else
                    lblContractCust.Text = "NO"
                End If

                lblPlanName.Text = NullHelper(MyDataSource.Tables(0).Rows(0).Item("PLAN_NAME"))

                ' If the photo file is missing, no image is loaded and the previously shown
                ' picture stays.
                If System.IO.File.Exists(PhotoFolder & NullHelper(MyDataSource.Tables(0).Rows(0).Item("CUST_PHOTO"))) Then
                    LoadUnlockedPhoto(PhotoFolder & NullHelper(MyDataSource.Tables(0).Rows(0).Item("CUST_PHOTO")))
                End If
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Details", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the fines list for one customer, oldest update first. The INNER JOIN to the rental
    ''' header means a fine with no matching rental transaction is not listed.
    ''' </summary>
    Friend Sub LoadFines(ByVal CustNum As String)
        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyDataSource As DataSet
        Dim SQLCMD As String
        Dim IntLoop As Integer

        Try
            ' Clearing first keeps repeated calls from duplicating rows, and it makes
            ' Items(IntLoop) line up with the data row index below.
            lstviewFines.Items.Clear()

            SQLCMD = "SELECT VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.CUST_REF, VJ_RENTAL_TRANS_FINES.ITEM_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINES.PAID, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                            "VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.PAID_DATE, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE, VJ_RENTAL_TRANS_FINES.LAST_UPD_PSN " & _
                            " FROM (VJ_RENTAL_TRANS_FINES INNER JOIN VJ_RENTAL_TRANS_HEADER ON VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID = VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID) INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF = VJ_CUSTOMERS.CUST_REF " & _
                            " WHERE (VJ_RENTAL_TRANS_FINES.CUST_REF = ? )" & _
                            " ORDER BY VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE"

            MyDataAdapter = New OleDbDataAdapter(SQLCMD, VJDBConn)
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("?", CustNum)
            MyDataSource = New DataSet

            MyDataAdapter.Fill(MyDataSource)

            If MyDataSource.Tables(0).Rows.Count > 0 Then

                For IntLoop = 0 To MyDataSource.Tables(0).Rows.Count - 1
                    ' Column layout, which DeleteFines relies on: 0 fine id, 1 reason, 2 rented
                    ' date, 3 amount, 4 paid Yes/No, 5 paid date, 6 payment type, 7 last update, 8
                    ' updated by, 9 item id, 10 customer ref.
                    lstviewFines.Items.Add(MyDataSource.Tables(0).Rows(IntLoop).Item("FINE_ID"))

                    lstviewFines.Items(IntLoop).SubItems.Add(NullHelper(MyDataSource.Tables(0).Rows(IntLoop).Item("REASON")))
                    lstviewFines.Items(IntLoop).SubItems.Add(Format(MyDataSource.Tables(0).Rows(IntLoop).Item("RENTED_DTE"), "dd/MM/yy"))
                    lstviewFines.Items(IntLoop).SubItems.Add(FormatCurrency(MyDataSource.Tables(0).Rows(IntLoop).Item("FINE_AMNT"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))

                    If MyDataSource.Tables(0).Rows(IntLoop).Item("PAID") = True Then
                        lstviewFines.Items(IntLoop).SubItems.Add("Yes")
                    Else
                        lstviewFines.Items(IntLoop).SubItems.Add("No")
                    End If

                    ' A null paid date fails IsDate, so the column gets an empty string instead of
                    ' a formatted date.
                    If IsDate(MyDataSource.Tables(0).Rows(IntLoop).Item("PAID_DATE")) Then
                        lstviewFines.Items(IntLoop).SubItems.Add(Format(MyDataSource.Tables(0).Rows(IntLoop).Item("PAID_DATE"), "dd/MM/yy"))
                    Else
                        lstviewFines.Items(IntLoop).SubItems.Add("")
                    End If

                    lstviewFines.Items(IntLoop).SubItems.Add(NullHelper(MyDataSource.Tables(0).Rows(IntLoop).Item("PAYMENT_TYPE")))
                    lstviewFines.Items(IntLoop).SubItems.Add(Format(MyDataSource.Tables(0).Rows(IntLoop).Item("LAST_UPD_DTE"), "dd/MM/yy HH:mm"))
                    lstviewFines.Items(IntLoop).SubItems.Add(NullHelper(MyDataSource.Tables(0).Rows(IntLoop).Item("LAST_UPD_PSN")))
                    lstviewFines.Items(IntLoop).SubItems.Add(MyDataSource.Tables(0).Rows(IntLoop).Item("ITEM_ID"))
                    lstviewFines.Items(IntLoop).SubItems.Add(MyDataSource.Tables(0).Rows(IntLoop).Item("CUST_REF"))
                Next 'IntLoop
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Fine History", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file fully into memory and copies it into a new bitmap. This way the file on disk
    ''' is not kept open, and the displayed image does not depend on the temporary stream.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the raw bitmap.
        Dim temp_bm As Bitmap = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Release the old bitmap, if any.
        If m_Bitmap IsNot Nothing Then m_Bitmap.Dispose()

        ' Create the real bitmap.
        m_Bitmap = New Bitmap(temp_bm.Width, temp_bm.Height)

        ' Draw the raw bitmap onto the real bitmap.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        ' Giving the width and height explicitly draws the image at its pixel size rather than
        ' scaling it by the source resolution.
        gr.DrawImage(temp_bm, 0, 0, temp_bm.Width, temp_bm.Height)
        gr.Dispose()

        ' Release the raw bitmap.
        temp_bm.Dispose()

        ' Display the real bitmap.
        picCustPhoto.Image = m_Bitmap
    End Sub

    ''' <summary>
    ''' Returns TOTAL_INCOME for an item inside the caller's transaction. OleDb requires commands on
    ''' a connection with a pending transaction to be enlisted in it. A missing row gives Nothing,
    ''' which CDbl turns into 0. Errors are reported and then rethrown, so DeleteFines rolls the
    ''' fine back.
    ''' </summary>
    Private Function RentalTotalIncome(ByVal RentalID As String, ByRef Mytrans As OleDbTransaction) As Double
        Try

            Dim TotIncomeCmd As OleDb.OleDbCommand

            TotIncomeCmd = New OleDb.OleDbCommand("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", VJDBConn)
            TotIncomeCmd.Parameters.AddWithValue("?", RentalID)
            TotIncomeCmd.Transaction = Mytrans

            RentalTotalIncome = CDbl(TotIncomeCmd.ExecuteScalar())

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Getting Rental Total Income", Name.ToString)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reads the customer's ACC_BAL inside the caller's transaction, following the same no-row and
    ''' rethrow behaviour as RentalTotalIncome.
    ''' </summary>
    Private Function CustomerBalance(ByVal CustRef As String, ByRef Mytrans As OleDbTransaction) As Double
        Try
            Dim AccBalCmd As OleDb.OleDbCommand
            Dim AccBal As Double

            AccBalCmd = New OleDb.OleDbCommand("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", VJDBConn)
            AccBalCmd.Parameters.AddWithValue("?", CustRef)
            AccBalCmd.Transaction = Mytrans
            AccBal = CDbl(AccBalCmd.ExecuteScalar())

            CustomerBalance = AccBal

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Getting Customer Balance", Name.ToString)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Processes each ticked fine separately. For a paid fine, the amount is taken off the item's
    ''' income; then the amount is added to the balance and the fine row is deleted. Example: a paid
    ''' fine of 10 on an item with income 100, for a customer at -30, leaves income 90 and balance
    ''' -20.
    ''' </summary>
    Private Sub DeleteFines()
        Dim MyResult As DialogResult
        Dim IntLoop As Integer
        Dim FinesTrans As OleDbTransaction
        Dim CustCommand As OleDbCommand
        Dim FinesCommand As OleDbCommand
        Dim NewBal As Double
        Dim NewRentalIncome As Double
        Dim TransCmdText As String
        Dim NewTransactionCmd As OleDb.OleDbCommand
        Dim WrittenVal As Integer

        Try
            If lstviewFines.CheckedItems.Count = 0 Then
                MessageBox.Show("You need to select the fines you wish to delete by ticking the check boxes on the item.", "Video Junky - Deleting Fines", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If

            MyResult = MessageBox.Show("Are you sure you want to delete the selected fines?" & vbCrLf & vbCrLf & "*Note: The fine amount will be added to the customers account.*", "Video Junky - Deleting Fines", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If MyResult = DialogResult.Yes Then
                ' The list is not reloaded until the loop ends, so the checked items and their
                ' indices stay stable throughout.
                For IntLoop = 0 To lstviewFines.CheckedItems.Count - 1
                    ' One transaction per fine means a failure undoes only that fine's updates;
                    ' the loop then continues with the next fine.
                    FinesTrans = VJDBConn.BeginTransaction

                    Try
                        ' LoadFines writes "Yes" or "No" in column 4; only paid fines were counted
                        ' in the item's income, so only they reduce it.
                        If UCase(lstviewFines.CheckedItems(IntLoop).SubItems(4).Text) = "YES" Then
                            ' Column 9 holds the item id and column 3 the amount, which is parsed
                            ' back from its currency text.
                            NewRentalIncome = RentalTotalIncome(lstviewFines.CheckedItems(IntLoop).SubItems(9).Text, FinesTrans) - CDbl(lstviewFines.CheckedItems(IntLoop).SubItems(3).Text)
                            TransCmdText = "UPDATE VJ_RENTAL_ITEMS " & _
                                            " SET TOTAL_INCOME = ?" & _
                                    " WHERE ITEM_ID = ?"
                            NewTransactionCmd = New OleDb.OleDbCommand(TransCmdText, VJDBConn)
                            NewTransactionCmd.Parameters.AddWithValue("?", NewRentalIncome)
                            NewTransactionCmd.Parameters.AddWithValue("?", lstviewFines.CheckedItems(IntLoop).SubItems(9).Text)
                            NewTransactionCmd.Transaction = FinesTrans
                            WrittenVal = NewTransactionCmd.ExecuteNonQuery()
                        End If


                        'Update Customers Account Balance too
                        NewBal = CustomerBalance(lstviewFines.CheckedItems(IntLoop).SubItems(10).Text, FinesTrans) + CDbl(lstviewFines.CheckedItems(IntLoop).SubItems(3).Text)

                        TransCmdText = "UPDATE VJ_CUSTOMERS " & _
                        " SET ACC_BAL = ?" & _
                        " WHERE CUST_REF = ?"

                        CustCommand = New OleDb.OleDbCommand(TransCmdText, VJDBConn)
                        CustCommand.Parameters.AddWithValue("?", NewBal)
                        CustCommand.Parameters.AddWithValue("?", lstviewFines.CheckedItems(IntLoop).SubItems(10).Text)
                        CustCommand.Transaction = FinesTrans
                        WrittenVal = WrittenVal + CustCommand.ExecuteNonQuery()

                        'Delete Fines
                        TransCmdText = "DELETE FROM VJ_RENTAL_TRANS_FINES WHERE FINE_ID = ?"
                        FinesCommand = New OleDb.OleDbCommand(TransCmdText, VJDBConn)
                        ' The item's own text, column 0, is the FINE_ID.
                        FinesCommand.Parameters.AddWithValue("?", lstviewFines.CheckedItems(IntLoop).Text)
                        FinesCommand.Transaction = FinesTrans
                        WrittenVal = WrittenVal + FinesCommand.ExecuteNonQuery()

                        ' Committing here makes the income, balance and delete changes for this
                        ' fine permanent together.
                        FinesTrans.Commit()
                    Catch ex As Exception
                        ' Rolls back every update made so far for this fine, so the balance and
                        ' income never change without the fine being deleted.
                        FinesTrans.Rollback()
                        AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Paying Fines", Name.ToString)
                    End Try
                Next 'IntLoop

                ' Reloads both the balance and the fines list so the screen shows the committed
                ' changes and no longer shows deleted fines.
                LoadCustDetails(CustRef)
                LoadFines(CustRef)
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Deleting fines", Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Wired to cmddeleteFine.Click and runs the delete process.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmddeleteFine.Click
        DeleteFines()
    End Sub
End Class
