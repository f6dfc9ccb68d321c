' Lets the user pick an existing contract plan, see its description and priced rental categories,
' edit them, save them back in one database transaction, or delete the plan. Loading fills the
' category and plan comboboxes, and selecting a plan reloads the description and list view from
' the database. The list view is the working copy of the plan's items until Save replaces all
' stored items with its rows. The shared fields LineNo and TempVal link the list view to the price
' box and category combobox, so picking a row and then changing the price or category edits that
' row in place.
Imports System.Data.OleDb
Partial Public Class frmContractPlans_EditView

#Region " "

    ' This form functions as follows.
    '
    ' * User can view an existing contract plan
    ' * Edit existing contract plan
    ' * Update existing plan
    ' * Delete existing plan
    '
    ' 1. When the form is loaded, all the categories are loaded into the combobox 'cmdRentalCat'
    '
    ' 2. When the Save button is clicked, the function 'Save()' is called.
    '    * The code then checks if the plan name is filled
    '    * Then the description textbox is checked
    '    * It then checks if user has added items to the listview
    '    * If all this criteria is met, then a transaction to a database is initiated.
    '       * The main contract plan is updated first. The plan id is retrieved from combobox cmbPlanName.SelectedValue
    '       * the plan items are deleted for this plan id
    '       * then the plan items are added in a for loop
    '    * The listview items hold rental category (1), price (2) and category id (3). The category id is not visible to the user.
#End Region

    ''' <summary>
    ''' Form-level DataSet; GetCategories, LoadPlanNames and LoadPlanDetails each declare their own
    ''' local DataSet instead.
    ''' </summary>
    Private MyDS As New DataSet
    ''' <summary>
    ''' Last numeric price tbxPrice held when it gained focus; tbxPrice_Leave puts it back when the
    ''' box is left empty or non-numeric.
    ''' </summary>
    Private TempVal As Double
    ''' <summary>
    ''' Index of the list view row being edited through tbxPrice and cmdRentalCat; -1 means no row,
    ''' and the change handlers then leave the list alone.
    ''' </summary>
    Private LineNo As Integer = -1
    ''' <summary>
    ''' Set True only after Save commits, so Save and Close closes the form only after a successful
    ''' save.
    ''' </summary>
    Private SaveOk As Boolean = False

    ''' <summary>
    ''' Categories are bound before the plans are loaded, and the price box starts as zero formatted
    ''' as currency with two decimals.
    ''' </summary>
    Private Sub frmConfig_ContractPlans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        GetCategories()
        LoadPlanNames()
        SetColourScheme()
        tbxPrice.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault)
    End Sub

    Private Sub frmConfig_ContractPlans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Reads colour settings from the Video_Junky.config file beside the executable and applies
    ''' them only when EnableColourScheme is "TRUE". Colours are HTML colour strings turned into
    ''' Color values. A BlendDir matching none of the four cases leaves the panel's blend as it was.
    ''' Any failure, such as an unreadable colour string, is reported through AppErrors and the
    ''' remaining settings are skipped.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            ' Variables
            Dim oSettings As New clsConfigSettingClass
            Dim cole As Control
            ' Setting up the config object
            oSettings.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            If oSettings.MyGet("EnableColourScheme") = "TRUE" Then
                ' Only set up if the colour scheme is enabled
                If oSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(oSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only controls directly on BlendPanel1 get the font colour; controls nested
                ' inside them are not visited.
                For Each cole In Me.BlendPanel1.Controls
                    cole.ForeColor = ColorTranslator.FromHtml(oSettings.MyGet("FontColour"))
                Next

                ' Now for the Blend property
                Select Case oSettings.MyGet("BlendDir")
                    Case "Horizontal"
                        ' horrizontal gradient
                        BlendPanel1.Blend = New VbPowerPack.BlendFill( _
                         VbPowerPack.BlendStyle.Horizontal, _
                         ColorTranslator.FromHtml(oSettings.MyGet("StartColour")), _
                         ColorTranslator.FromHtml(oSettings.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill( _
                         VbPowerPack.BlendStyle.Vertical, _
                         ColorTranslator.FromHtml(oSettings.MyGet("StartColour")), _
                         ColorTranslator.FromHtml(oSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill( _
                         VbPowerPack.BlendStyle.ForwardDiagonal, _
                         ColorTranslator.FromHtml(oSettings.MyGet("StartColour")), _
                         ColorTranslator.FromHtml(oSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill( _
                         VbPowerPack.BlendStyle.BackwardDiagonal, _
                         ColorTranslator.FromHtml(oSettings.MyGet("StartColour")), _
                         ColorTranslator.FromHtml(oSettings.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If

        Catch expx As Exception
            AppErrors(expx.Message, expx.Source.ToString, "Setting Colour Scheme", Me.Name.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Binds every row of VJ_RENTAL_CATEGORIES to cmdRentalCat, showing RENTL_CATEGORY and giving
    ''' CATEGORY_ID as SelectedValue. AddItems and cmdRentalCat_SelectedIndexChanged store that
    ''' value in the hidden third subitem.
    ''' </summary>
    Friend Sub GetCategories()
        Try
            Dim MyAdapter As New OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim MyDS As New DataSet
            MyAdapter.Fill(MyDS)
            cmdRentalCat.DataSource = MyDS.Tables(0)
            cmdRentalCat.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat.ValueMember = "CATEGORY_ID"
        Catch exA As Exception
            AppErrors(exA.Message, exA.Source.ToString, "Loading Rental Categories", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Checks the name, the description and that the list has rows. Then, inside one transaction,
    ''' it updates the plan header, deletes all its stored items and inserts one item per list view
    ''' row. A validation failure leaves SaveOk False and writes nothing.
    ''' </summary>
    Private Sub Save()

        Dim a As Integer
        Dim SQL As String
        Dim NoOfRows As Short
        Dim sqlcmd As OleDbCommand
        Dim sqlcmda As OleDbCommand
        Dim sqlcmdD As OleDbCommand
        Dim trans As OleDbTransaction
        SaveOk = False
        WaitCursor()
        Try
            ' First Errormsg alerts
            If cmbPlanName.Text = "" Then
                cmbPlanName.Focus()
                BallonError("", "Please name this plan", cmdRentalCat)
                Exit Sub
            End If

            If tbxDesc.Text = "" Then
                tbxDesc.Focus()
                BallonError("", "Please enter a description for this plan", cmdRentalCat)
                Exit Sub
            End If

            If lstviewContractPlans.Items.Count = 0 Then
                BallonError("", "There are no items added", cmdRentalCat)
                Exit Sub
            End If

            ' Every command below is given this transaction, so the update, the delete and all
            ' inserts are committed or rolled back together.
            trans = VJDBConn.BeginTransaction


            Try
                ' OleDb binds the ? placeholders by position, so parameters must be added in the
                ' order name, description, id; the names passed to AddWithValue are not used for
                ' matching. The combobox text is written as the plan name while SelectedValue
                ' picks the row.
                SQL = "UPDATE VJ_CONTRACT_PLANS  SET PLAN_NAME = ?, PLAN_DESC = ? " & " WHERE PLAN_ID = ? "
                sqlcmda = New OleDbCommand(SQL, VJDBConn)
                sqlcmda.Parameters.AddWithValue("@PLAN_NAME", cmbPlanName.Text)
                sqlcmda.Parameters.AddWithValue("@PLAN_DESC", tbxDesc.Text)
                sqlcmda.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
                sqlcmda.Transaction = trans
                NoOfRows = sqlcmda.ExecuteNonQuery()

                ' Deleting all existing items first means rows removed from the list view
                ' disappear from the database and edited rows are written fresh, instead of being
                ' matched one by one.
                SQL = "DELETE FROM VJ_CONTRACT_PLAN_ITEMS WHERE PLAN_ID = ?"
                sqlcmdD = New OleDbCommand(SQL, VJDBConn)
                sqlcmdD.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
                sqlcmdD.Transaction = trans
                NoOfRows = sqlcmdD.ExecuteNonQuery()

                ' for loop to add stuff to the plan
                sqlcmd = New OleDbCommand
                ' One command is reused for every row; its parameters are cleared at the top of
                ' each pass so each insert carries exactly three values.
                sqlcmd.Connection = VJDBConn
                sqlcmd.Transaction = trans

                For a = 0 To lstviewContractPlans.Items.Count - 1
                    SQL = "INSERT INTO VJ_CONTRACT_PLAN_ITEMS (PLAN_ID, CATEGORY_ID, RENTL_PRICE) " & "VALUES ( ?, ?, ?)"
                    sqlcmd.CommandText = SQL
                    sqlcmd.Parameters.Clear()
                    sqlcmd.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
                    ' Subitem 3 holds the hidden CATEGORY_ID and subitem 2 the price as
                    ' FormatCurrency text passed through CDbl; a conversion failure throws into
                    ' the catch below and rolls everything back.
                    sqlcmd.Parameters.AddWithValue("@CATEGORY_ID", lstviewContractPlans.Items(a).SubItems(3).Text)
                    sqlcmd.Parameters.AddWithValue("@RENTL_PRICE", CDbl(lstviewContractPlans.Items(a).SubItems(2).Text))
                    NoOfRows = sqlcmd.ExecuteNonQuery()

                Next
                trans.Commit()
                SaveOk = True
                MessageBox.Show("Contract plan saved successfully!", "Video Junky: Contract Plans", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex1 As Exception
                ' A failure in the update, the delete or any insert rolls back the whole
                ' transaction, so the stored plan and its items stay as they were before Save.
                trans.Rollback()
                AppErrors("Unable to process database transaction: " & ex1.Message, ex1.Source.ToString, "Saving Contract Plans", Me.Name.ToString())
                Exit Sub
            End Try

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Contract Plans", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Binds all plans to cmbPlanName and shows the first one. It is called at load and after a
    ''' plan is deleted, so the form moves to the first remaining plan or goes blank.
    ''' </summary>
    Private Sub LoadPlanNames()
        Try
            Dim SQLStmt As String = "SELECT PLAN_NAME, PLAN_ID FROM VJ_CONTRACT_PLANS"
            Dim MyDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(SQLStmt, VJDBConn)
            Dim myDS As New DataSet
            MyDataAdapter.Fill(myDS)
            ' With no plans, the combobox, description and item list are emptied.
            If myDS.Tables(0).Rows.Count > 0 Then
                'Fill in the combobox list
                cmbPlanName.DataSource = myDS.Tables(0)
                cmbPlanName.DisplayMember = "PLAN_NAME"
                ' Until ValueMember is set, cmbPlanName_SelectedIndexChanged skips loading, so on
                ' first load the details come from the explicit LoadPlanDetails call below.
                cmbPlanName.ValueMember = "PLAN_ID"
                ' Need to load the first Plan
                LoadPlanDetails()
                lblPlanId.Text = cmbPlanName.SelectedValue
            Else
                ' ValueMember is cleared before the data source is dropped so the
                ' SelectedIndexChanged handler, which checks ValueMember, does not try to load
                ' details for a plan that is gone.
                cmbPlanName.ValueMember = ""
                cmbPlanName.DataSource = Nothing
                cmbPlanName.Text = ""
                tbxDesc.Text = ""
                lblPlanId.Text = ""
                lstviewContractPlans.Items.Clear()
            End If
        Catch expc As Exception
            AppErrors(expc.Message, expc.Source.ToString, "Loading Plan Names", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Fills tbxDesc and rebuilds the list view for the plan in cmbPlanName.SelectedValue. It uses
    ''' two queries through one adapter whose single ? parameter is kept for both.
    ''' </summary>
    Private Sub LoadPlanDetails()
        Dim a As Integer
        Dim SQLStmt As String
        WaitCursor()
        Try

            ' Clear the list
            lstviewContractPlans.Items.Clear()

            SQLStmt = "SELECT PLAN_DESC FROM VJ_CONTRACT_PLANS " & "WHERE PLAN_ID = ?"
            Dim MyDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(SQLStmt, VJDBConn)
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
            Dim myDS As New DataSet
            MyDataAdapter.Fill(myDS)
            ' If no plan row matches, the description box keeps its earlier text.
            If myDS.Tables(0).Rows.Count > 0 Then
                tbxDesc.Text = NullHelper(myDS.Tables(0).Rows(0).Item("PLAN_DESC"))
            End If

            ' The WHERE on VJ_CONTRACT_PLAN_ITEMS.PLAN_ID keeps only categories that have an item
            ' in this plan, and the join supplies the category name shown in the list.
            SQLStmt = "SELECT VJ_CONTRACT_PLAN_ITEMS.PLAN_ID, VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, VJ_CONTRACT_PLAN_ITEMS.RENTL_PRICE " & " FROM VJ_RENTAL_CATEGORIES LEFT JOIN VJ_CONTRACT_PLAN_ITEMS ON VJ_RENTAL_CATEGORIES.CATEGORY_ID = VJ_CONTRACT_PLAN_ITEMS.CATEGORY_ID " & " WHERE VJ_CONTRACT_PLAN_ITEMS.PLAN_ID = ?"
            MyDataAdapter.SelectCommand.CommandText = SQLStmt
            ' Clear empties the rows but keeps Tables(0). The second Fill adds the join's columns
            ' to that same table, and rows are read by column name, not position.
            myDS.Clear()
            MyDataAdapter.Fill(myDS)
            If myDS.Tables(0).Rows.Count > 0 Then
                For a = 0 To myDS.Tables(0).Rows.Count - 1
                    ' Each row follows the layout Save reads: empty text, then category name,
                    ' currency price and category id as subitems 1 to 3. The ImageIndex is the
                    ' same one AddItems uses.
                    lstviewContractPlans.Items.Add("")
                    lstviewContractPlans.Items(a).SubItems.Add(myDS.Tables(0).Rows(a).Item("RENTL_CATEGORY"))
                    lstviewContractPlans.Items(a).SubItems.Add(FormatCurrency(myDS.Tables(0).Rows(a).Item("RENTL_PRICE"), 2, TriState.UseDefault, TriState.UseDefault))
                    lstviewContractPlans.Items(a).SubItems.Add(myDS.Tables(0).Rows(a).Item("CATEGORY_ID"))
                    ' Adding the Image Index
                    lstviewContractPlans.Items(a).ImageIndex = 2
                Next
            End If
        Catch expm As Exception
            AppErrors(expm.Message, expm.Source.ToString, "Loading Plan Details", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Scans every row and returns True if any row's category name (subitem 1) equals Category
    ''' exactly; an empty list gives False. Matching is by displayed name, not by category id.
    ''' </summary>
    Private Function IsItemAdded(ByVal Category As String) As Boolean
        ' Helper function
        Dim a As Integer
        Dim Ret As Boolean = False

        For a = 0 To lstviewContractPlans.Items.Count - 1
            If lstviewContractPlans.Items(a).SubItems(1).Text = Category Then
                Ret = True
            End If
        Next

        Return Ret

    End Function

    ''' <summary>
    ''' Appends one row for the chosen category and price unless either box is empty or the category
    ''' name is already listed. Nothing reaches the database until Save.
    ''' </summary>
    Private Sub AddItems()
        WaitCursor()
        Try
            ' First Errormsg alerts
            If cmdRentalCat.Text = "" Then
                cmdRentalCat.Focus()
                Exit Sub
            End If

            If tbxPrice.Text = "" Then
                tbxPrice.Focus()
                Exit Sub
            End If


            If IsItemAdded(cmdRentalCat.Text) = True Then
                BallonError("", "This category is already added", cmdRentalCat)
                Exit Sub
            End If

            lstviewContractPlans.Items.Add("")
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(cmdRentalCat.Text)
            ' The price is stored as currency text with two decimals, so 7 is shown as 7.00 in the
            ' local currency format.
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(FormatCurrency(tbxPrice.Text, 2, TriState.UseDefault, TriState.UseDefault))
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(cmdRentalCat.SelectedValue)
            ' Adding the Image Index
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).ImageIndex = 2

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Items", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Refuses to delete while any VJ_CUSTOMERS row has this PLAN_ID. Otherwise it asks for
    ''' confirmation, deletes the plan only on Yes, and reloads the plan list; No and Cancel both
    ''' keep the plan.
    ''' </summary>
    Private Sub DeletePlan()
        WaitCursor()
        Try
            Dim SQL As String
            Dim NoOfRows As Integer
            Dim MySQLCmd As OleDbCommand = New OleDbCommand("SELECT Count(Plan_ID) FROM VJ_CUSTOMERS WHERE PLAN_ID = ?", VJDBConn)
            MySQLCmd.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
            ' ExecuteScalar returns the count as an object, which is converted to Integer here.
            NoOfRows = MySQLCmd.ExecuteScalar()

            If NoOfRows > 0 Then
                MessageBox.Show("You cannot delete this plan. There are still customers on this plan." & ControlChars.NewLine & "Please make sure that there are no customers on this plan.", "Video Junky: Deleting Contract Plan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim result As DialogResult
            result = MessageBox.Show("You are attempting to delete this contract plan from the database." & ControlChars.NewLine & "Are you sure you want to delete this Plan?", "Video Junky: Deleting Contract Plan", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If result = DialogResult.Yes Then
                ' Delete the plan
                SQL = "DELETE FROM VJ_CONTRACT_PLANS WHERE PLAN_ID = ?"
                Dim MySQLCommand As OleDbCommand = New OleDbCommand(SQL, VJDBConn)
                MySQLCommand.Parameters.AddWithValue("@PLAN_ID", cmbPlanName.SelectedValue)
                Dim nor As Short = MySQLCommand.ExecuteNonQuery()
                ' Reloading rebinds cmbPlanName, so the deleted plan leaves the list and the next
                ' plan, or an empty form, is shown.
                LoadPlanNames()
            End If

        Catch expz As Exception
            AppErrors(expz.Message, expz.Source.ToString, "Deleting a Contract Plan", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        WaitCursor()
        AddItems()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        WaitCursor()
        Save()
    End Sub

    Private Sub cmdSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        WaitCursor()
        Save()
        ' Save leaves SaveOk False on failed validation or a rolled-back transaction, so the form
        ' stays open for correction.
        If SaveOk Then
            Me.Close()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()
        Close()
    End Sub

    ''' <summary>
    ''' Runs after tbxPrice_Leave, so a restored or typed numeric value is shown as currency with
    ''' two decimals; non-numeric text is left as it is.
    ''' </summary>
    Private Sub tbxPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxPrice.Validating
        Try
            If IsNumeric(tbxPrice.Text) Then
                tbxPrice.Text = FormatCurrency(tbxPrice.Text, 2, TriState.UseDefault, TriState.UseDefault)
            End If
        Catch expn As Exception
            AppErrors(expn.Message, expn.Source.ToString, "Validating Price", Me.Name.ToString())
        End Try
    End Sub

    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Leave
        ' Helper function
        Try
            ' If the box is empty or not numeric, the value saved in TempVal on Enter is put back.
            ' For example, entering with 5 and leaving with abc restores "5", which Validating
            ' then shows as 5.00 currency.
            If tbxPrice.Text = "" Or Not IsNumeric(tbxPrice.Text) Then
                ' Revert to TempVal
                tbxPrice.Text = CStr(TempVal)
            End If
        Catch ex1 As Exception
            AppErrors(ex1.Message, ex1.Source.ToString, "Validating Price", Me.Name.ToString())
        End Try
    End Sub

    Private Sub tbxPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Enter
        ' Helper function
        Try
            ' Saves a numeric value in TempVal and empties the box for typing. The clearing raises
            ' TextChanged, but empty text is not numeric, so a selected row's price is not
            ' touched.
            If IsNumeric(tbxPrice.Text) Then
                TempVal = CDbl(tbxPrice.Text)
            End If
            tbxPrice.Text = ""
        Catch expe As Exception
            AppErrors(expe.Message, expe.Source.ToString, "Validating Price", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmbPlanName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlanName.SelectedIndexChanged
        Try
            ' Skips while ValueMember is empty, which is the case while LoadPlanNames is binding
            ' or clearing the plans.
            If cmbPlanName.ValueMember <> "" Then
                lblPlanId.Text = cmbPlanName.SelectedValue
                LoadPlanDetails()
            End If
        Catch expql As Exception
            AppErrors(expql.Message, expql.Source.ToString, "Selecting a plan", Me.Name.ToString())
        End Try
    End Sub

    Private Sub mnuRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        ' Only the first selected row is removed. LineNo is reset so that an index now removed or
        ' shifted no longer receives price or category edits.
        If lstviewContractPlans.SelectedItems.Count > 0 Then
            lstviewContractPlans.SelectedItems(0).Remove()
            LineNo = -1
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        WaitCursor()
        DeletePlan()
        ' The image is replaced after DeletePlan returns, whether or not a plan was deleted.
        cmdDelete.Image = ImgDeleted.Image
    End Sub

    Private Sub lstviewContractPlans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewContractPlans.SelectedIndexChanged
        Try
            ' Copies the selected row's price and category into the edit controls, then records
            ' the row index in LineNo.
            If lstviewContractPlans.SelectedItems.Count > 0 Then
                'Make sure it doesn't trigger the event
                LineNo = -1
                tbxPrice.Text = lstviewContractPlans.SelectedItems(0).SubItems(2).Text
                cmdRentalCat.Text = lstviewContractPlans.SelectedItems(0).SubItems(1).Text
                LineNo = lstviewContractPlans.SelectedItems(0).Index
            Else
                LineNo = -1
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Editing a listview Item", Me.Name.ToString())
        End Try
    End Sub

    Private Sub tbxPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxPrice.TextChanged
        Try
            ' While a row is selected, each numeric value typed in tbxPrice is written straight
            ' into that row's price as currency. Non-numeric text leaves the row unchanged.
            If LineNo >= 0 Then
                If IsNumeric(tbxPrice.Text) Then
                    lstviewContractPlans.Items(LineNo).SubItems(2).Text = FormatCurrency(tbxPrice.Text, 2, TriState.UseDefault, TriState.UseDefault)
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Editing a listview Item", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdRentalCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRentalCat.SelectedIndexChanged
        Try
            ' While a row is selected, choosing another category replaces the row's name and
            ' hidden id. If that name is already in the list, a balloon warning is shown and the
            ' row keeps its category.
            If LineNo >= 0 Then
                If IsItemAdded(cmdRentalCat.Text) = True Then
                    BallonError("", "This category is already added", cmdRentalCat)
                Else
                    lstviewContractPlans.Items(LineNo).SubItems(1).Text = cmdRentalCat.Text
                    lstviewContractPlans.Items(LineNo).SubItems(3).Text = cmdRentalCat.SelectedValue
                End If
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Editing a listview Item", Me.Name.ToString())
        End Try
    End Sub


End Class
