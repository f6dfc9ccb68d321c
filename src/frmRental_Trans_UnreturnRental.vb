' Lets staff reverse the return of a rental item identified by its tag number. The load handler
' applies the colour scheme. Either un-return button runs Unreturn, which refuses items whose
' status is currently OUT. It then finds the most recently returned transaction line for the tag
' and asks for confirmation. After a Yes, it sets the item and that line back to OUT inside one
' transaction on the shared VJDBConn connection, and reverses any fine recorded for that line.
' TotalIncome is called only inside that transaction, and every command issued after
' BeginTransaction must be given the same transaction object.
Imports System.Data.OleDb
Public Class frmRental_Trans_UnreturnRental

    Private Sub frmRental_Trans_UnreturnRental_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        Call SetColourScheme()
        ' Focusing the tag box lets the user type or scan a tag straight away.
        tbxTagno.Focus()
    End Sub

    Private Sub frmRental_Trans_UnreturnRental_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Friend Sub SetColourScheme()
        '********************************************************************
        'Purpose:   Sets the Colour Scheme of custom controls on a form
        'Inputs:    none 
        'Returns:   none
        'Note :     This subroutine is typical for each form
        '********************************************************************
        Try
            Dim MyCfgSettings As New clsConfigSettingClass
            MyCfgSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' This is an exact string comparison, so a setting of "true" or "True" leaves the
            ' default look unchanged.
            If MyCfgSettings.MyGet("EnableColourScheme") = "TRUE" Then
                If MyCfgSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml accepts strings such as "#336699" or colour names. A value it
                    ' cannot parse throws, which jumps to the Catch and skips the rest of the
                    ' scheme.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                Dim ctrl As Control
                ' Only direct children of BlendPanel1 are recoloured. Controls nested inside other
                ' containers keep their own font colour.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("FontColour"))
                Next

                Dim blnddir As String = MyCfgSettings.MyGet("BlendDir")
                ' BlendDir must exactly match one of these four names. Any other value leaves the
                ' panel's current blend in place.
                If blnddir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("EndColour")))
                ElseIf blnddir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("EndColour")))
                ElseIf blnddir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("EndColour")))
                ElseIf blnddir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MyCfgSettings.MyGet("EndColour")))
                End If
                Call Refresh()
            End If
        Catch ex As Exception
            ' Errors are reported with this form's name, and the form stays open without the
            ' scheme.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the item's current status by its tag reference. The comparison ignores case, so
    ''' "Out" and "OUT" both give True. ExecuteScalar yields Nothing when no item matches the tag,
    ''' and UCase of Nothing is an empty string, so an unknown tag returns False. The command has no
    ''' transaction attached, so this must run before Unreturn opens one.
    ''' </summary>
    Private Function IsItemOut(ByVal TagNo As String) As Boolean
        Dim VJReturnCommand As New OleDbCommand("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?", VJDBConn)
        ' OleDb binds "?" placeholders by position, so the parameter name here has no effect and
        ' only the order matters.
        VJReturnCommand.Parameters.AddWithValue("@ITEM_REF", TagNo)
        Dim strStatus As String = VJReturnCommand.ExecuteScalar
        If UCase(strStatus) = "OUT" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the running income stored for one item.
    ''' </summary>
    Private Function TotalIncome(ByVal ITEMID As String, ByRef MyTransaction As OleDbTransaction) As Double
        Dim strSQL As String
        strSQL = "SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE (ITEM_ID = " + ITEMID + " )"
        Dim VJTOTINCOMECommand As New OleDbCommand(strSQL, VJDBConn)
        ' The connection already has an open transaction at this point, and OleDb rejects commands
        ' on it that are not enlisted in that transaction.
        VJTOTINCOMECommand.Transaction = MyTransaction

        Dim dblIncome As Double
        dblIncome = VJTOTINCOMECommand.ExecuteScalar
        Return dblIncome
    End Function

    Private Sub Unreturn()
        '********************************************************************
        'Purpose:   Performs Un-return Item
        'Inputs:    tagno
        'Returns:   none
        '********************************************************************
        Call WaitCursor()
        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyDataset As DataSet
        Dim DBQuery As String
        Dim ITEMID As String
        Dim ITEM_CUSTREF As String
        Dim RENTAL_TRANS_ID As String
        Dim CUSTNAME As String
        Dim RETURNEDDATE, RENTEDDATE, ITEMTITLE As String
        Dim AccountBalance As Double
        Dim DBRows As Short

        Try
            ' An item already out cannot be un-returned, so the routine stops here before querying
            ' any transactions.
            If IsItemOut(tbxTagno.Text) = True Then
                Call BallonError("Video Junky: Un-return rental", "This rental is currently out the store, CANNOT UN-RETURN!", tbxTagno)
                Exit Sub
            End If
            ' Joins the header, customer, transaction line and item for lines marked 'In' with
            ' this tag. Sorting by return date descending puts the latest return in row 0, and
            ' only row 0 is used below.
            DBQuery = "SELECT TOP 2 VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_ITEMS.TITLE,  VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.CUST_REF " & _
                " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                " WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ? ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'In' ) " & _
                " ORDER BY VJ_RENTAL_TRANS_ITEMS.RETURN_DTE DESC"
            MyDataAdapter = New OleDbDataAdapter(DBQuery, VJDBConn)
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@ITEM_REF", tbxTagno.Text)
            MyDataset = New DataSet
            MyDataAdapter.Fill(MyDataset)

            ' With no returned line for the tag, nothing is written and only the balloon message
            ' appears.
            If MyDataset.Tables(0).Rows.Count > 0 Then
                CUSTNAME = NullHelper(MyDataset.Tables(0).Rows(0)("CUST_NAME")) & " " & NullHelper(MyDataset.Tables(0).Rows(0)("CUST_SURNAME"))
                RENTEDDATE = Format(MyDataset.Tables(0).Rows(0)("RENTED_DTE"), "dd MMMM yyyy")
                RETURNEDDATE = Format(MyDataset.Tables(0).Rows(0)("RETURN_DTE"), "dd/MM/yyyy HH:mm")
                ITEMTITLE = NullHelper(MyDataset.Tables(0).Rows(0)("TITLE"))
                ITEMID = MyDataset.Tables(0).Rows(0)("ITEM_ID")
                RENTAL_TRANS_ID = MyDataset.Tables(0).Rows(0)("RENTAL_TRANS_ID")
                ' The balance is read before the transaction opens and becomes the base for the
                ' new balance written at the end.
                AccountBalance = MyDataset.Tables(0).Rows(0)("ACC_BAL")
                ITEM_CUSTREF = MyDataset.Tables(0).Rows(0)("CUST_REF")
                Dim response As DialogResult = MessageBox.Show("Title: " & ITEMTITLE & vbCrLf & _
                                                                "Rented Date: " & RENTEDDATE & vbCrLf & _
                                                                "Returned Date: " & RETURNEDDATE & _
                                                                vbCrLf & "Rented by: " & CUSTNAME & _
                                                                vbCrLf + vbCrLf + _
                                                                "Are you sure you want to un-return this rental?", _
                                                                "Video Junky: Un-return Rental", _
                                                                MessageBoxButtons.YesNo, _
                                                                MessageBoxIcon.Question)
                If response = DialogResult.Yes Then
                    ' The transaction starts only after the user confirms. Every write and read
                    ' from here on joins it, so either all changes apply or none do.
                    Dim MyOleDbTransAction As OleDbTransaction = VJDBConn.BeginTransaction()
                    Try
                        DBQuery = "UPDATE VJ_RENTAL_ITEMS SET ITEM_RENTL_STATUS = 'OUT' WHERE ITEM_ID = " & ITEMID
                        Dim tblRentalItemsCommand As New OleDbCommand(DBQuery, VJDBConn)
                        tblRentalItemsCommand.Transaction = MyOleDbTransAction
                        DBRows = tblRentalItemsCommand.ExecuteNonQuery()

                        ' Only this transaction's line for this item is reset, so earlier rentals
                        ' of the same item keep their history.
                        DBQuery = "UPDATE VJ_RENTAL_TRANS_ITEMS SET RENTL_STATUS = 'OUT', RETURN_DTE = NULL " & _
                        " WHERE ( VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID = " & RENTAL_TRANS_ID & " ) AND ( VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & ITEMID & ")"
                        Dim tblRentalTransItemsCommand As New OleDbCommand(DBQuery, VJDBConn)
                        tblRentalTransItemsCommand.Transaction = MyOleDbTransAction
                        DBRows += tblRentalTransItemsCommand.ExecuteNonQuery()

                        DBQuery = "SELECT * FROM VJ_RENTAL_TRANS_FINES " & _
                        "WHERE (RENTL_TRANS_ID = " & RENTAL_TRANS_ID & " ) AND (ITEM_ID = " & ITEMID & ")"
                        ' The adapter is reused. Its old tag parameter is cleared because the new
                        ' query has no placeholders, and it is enlisted in the open transaction.
                        MyDataAdapter.SelectCommand.CommandText = DBQuery
                        MyDataAdapter.SelectCommand.Parameters.Clear()
                        MyDataAdapter.SelectCommand.Transaction = MyOleDbTransAction
                        Dim FinesDataSet As New DataSet
                        MyDataAdapter.Fill(FinesDataSet)
                        ' The account and income adjustments run only when a fine exists for this
                        ' line.
                        If FinesDataSet.Tables(0).Rows.Count > 0 Then
                            Dim AccBalance As Object
                            ' Only the first fine row is used. For example, a balance of 10.00 and
                            ' a fine of 2.50 give a new balance of 12.50.
                            AccBalance = FinesDataSet.Tables(0).Rows(0)("FINE_AMNT") + AccountBalance
                            ' Only a paid fine was counted as item income, so only then is it
                            ' taken back out. For example, an income of 40.00 and a paid fine of
                            ' 2.50 leave 37.50.
                            If FinesDataSet.Tables(0).Rows(0)("PAID") = True Then
                                Dim NewTotalIncome As Double = TotalIncome(FinesDataSet.Tables(0).Rows(0)("ITEM_ID"), MyOleDbTransAction) - FinesDataSet.Tables(0).Rows(0)("FINE_AMNT")
                                ' InvariantCulture keeps a dot as the decimal separator in the SQL
                                ' text, so 37.5 is never written as "37,5" on a locale that uses
                                ' commas.
                                DBQuery = "UPDATE VJ_RENTAL_ITEMS SET TOTAL_INCOME = " & NewTotalIncome.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE ITEM_ID = " & ITEMID
                                Dim VJRENTALITEMCommand As New OleDbCommand(DBQuery, VJDBConn)
                                VJRENTALITEMCommand.Transaction = MyOleDbTransAction
                                DBRows += VJRENTALITEMCommand.ExecuteNonQuery()
                            End If
                            ' This deletes every fine row matching the line, even though only the
                            ' first row's amount was applied above.
                            DBQuery = "DELETE FROM VJ_RENTAL_TRANS_FINES WHERE (RENTL_TRANS_ID = " & RENTAL_TRANS_ID & " ) AND (ITEM_ID = " & ITEMID & ")"
                            Dim MyCustomerCommand2 As New OleDbCommand(DBQuery, VJDBConn)
                            MyCustomerCommand2.Transaction = MyOleDbTransAction
                            DBRows += MyCustomerCommand2.ExecuteNonQuery()

                            DBQuery = "UPDATE VJ_CUSTOMERS SET ACC_BAL = " & CDbl(AccBalance).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE CUST_REF = " & ITEM_CUSTREF
                            Dim MyCustomerCommand3 As New OleDbCommand(DBQuery, VJDBConn)
                            MyCustomerCommand3.Transaction = MyOleDbTransAction
                            DBRows += MyCustomerCommand3.ExecuteNonQuery()
                        End If
                        ' The commit is reached only if every statement above succeeded. Any
                        ' exception instead rolls back all of them.
                        MyOleDbTransAction.Commit()
                        MessageBox.Show("Rental un-returned successfully!", "Video Junky: Un-return Rental", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        MyOleDbTransAction.Rollback()
                        AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Un-returning Rental", Me.Name.ToString)
                    End Try
                    ' The tag box is cleared whether the transaction committed or rolled back,
                    ' ready for the next tag.
                    tbxTagno.Text = ""
                    tbxTagno.Focus()
                End If
            Else
                Call BallonError("Video Junky: Un-return rental", "There are no rental transactions on this rental item", tbxTagno)
            End If
        Catch ex As Exception
            ' This outer handler covers failures before the transaction begins, such as the status
            ' check or the lookup query.
            AppErrors(ex.Message, ex.Source.ToString, "Un-Returning Rental", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both un-return buttons run the same routine, and both close buttons simply close the form.
    ''' </summary>
    Private Sub cmdUnreturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnreturn.Click
        Call Unreturn()
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Me.Close()
    End Sub

    Private Sub cmdUnreturn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnreturn2.Click
        Call Unreturn()
    End Sub
End Class
