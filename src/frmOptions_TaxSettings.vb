''' <summary>
''' Keeps a list of named tax rates in the VJ_TAX_OPTIONS table of a Jet database and lets the user
''' add, edit, remove and save them through a list view. On load the form opens the shared VJDBConn
''' if it was closed, applies a colour scheme from the config file and fills the list from the
''' table. Edits happen only in the list view until Save, which swaps the whole table for the list's
''' rows inside one transaction. The list view is the working copy: its third column
''' ("Active"/"In-Active") is what CountActiveOptions counts to keep at most one option active. On
''' closing, the connection is closed only if this form opened it.
''' </summary>
Public Class frmOptions_TaxSettings

    Dim DBConnected As Boolean
    Dim tempval As Double

    Private Sub frmOptions_TaxSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'apply XP style to this form.
        SubMain.StyleXP(Me)

        'Set the colour scheme
        SetColourScheme()

        ' DBConnected records whether the connection was already open, so the Closing handler
        ' leaves a connection owned by other code alone.
        If VJDBConn.State = ConnectionState.Open Then
            DBConnected = True
        ElseIf VJDBConn.State = ConnectionState.Closed Then

            ' The database path and password come from SubMain.GetConSet, so the form depends on
            ' those settings being present.
            VJDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & _
                                         SubMain.GetConSet(10) & ";Jet OLEDB:Database Password=" & _
                                         SubMain.GetConSet(3) & ";"

            VJDBConn.Open()

        End If

        'Load up all values.
        LoadTaxOptions()

    End Sub

    Private Sub frmOptions_TaxSettings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closes only a connection this form opened in its Load handler.
        If DBConnected = False Then
            'If it was not connected b4 then disconnect now.
            VJDBConn.Close()
        End If

    End Sub

    Friend Sub SetColourScheme()
        'Here the correct colour scheme is selected from the config file.
        Try
            'Open Config file..
            Dim targetObject As New clsConfigSettingClass
            ' The config file is read from the application's startup folder; any failure to read
            ' or parse it goes to AppErrors and leaves the default look.
            targetObject.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The comparisons are exact string matches, so a value such as "True" or "true" turns
            ' the scheme off.
            If targetObject.MyGet("EnableColourScheme") = "TRUE" Then
                If targetObject.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(targetObject.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only the panel's direct child controls get the font colour; controls nested
                ' inside them keep theirs.
                For Each ctrl As Windows.Forms.Control In Me.BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(targetObject.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four cases leaves the panel's existing
                ' blend unchanged.
                Select Case targetObject.MyGet("BlendDir")

                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                                           ColorTranslator.FromHtml(targetObject.MyGet("StartColour")), _
                                           ColorTranslator.FromHtml(targetObject.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                                           ColorTranslator.FromHtml(targetObject.MyGet("StartColour")), _
                                           ColorTranslator.FromHtml(targetObject.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                                           ColorTranslator.FromHtml(targetObject.MyGet("StartColour")), _
                                           ColorTranslator.FromHtml(targetObject.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                                           ColorTranslator.FromHtml(targetObject.MyGet("StartColour")), _
                                           ColorTranslator.FromHtml(targetObject.MyGet("EndColour")))
                End Select

                Me.Refresh()

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub LoadTaxOptions()

        SubMain.WaitCursor()

        Try

            Dim SQL As String
            Dim VJComm As System.Data.OleDb.OleDbDataAdapter
            Dim VJDataSet As System.Data.DataSet
            Dim VJCnt As Integer

            ' The list is cleared first so that each list item's index equals its row index in the
            ' data set, which the SubItems calls below rely on.
            lstviewTaxes.Items.Clear()

            SQL = "SELECT * FROM VJ_TAX_OPTIONS"

            VJComm = New System.Data.OleDb.OleDbDataAdapter(SQL, VJDBConn)
            VJDataSet = New DataSet
            VJComm.Fill(VJDataSet)

            If VJDataSet.Tables(0).Rows.Count > 0 Then
                For VJCnt = 0 To VJDataSet.Tables(0).Rows.Count - 1
                    lstviewTaxes.Items.Add(NullHelper(VJDataSet.Tables(0).Rows(VJCnt).Item("TAX_NAME")))
                    ' The table stores the rate as a fraction and FormatPercent shows it with the
                    ' regional default digits, so a stored 0.14 appears as something like
                    ' "14.00%". Save reverses this by stripping "%" and dividing by 100.
                    lstviewTaxes.Items.Item(VJCnt).SubItems.Add(FormatPercent(CDbl(NullHelper(VJDataSet.Tables(0).Rows(VJCnt).Item("TAX_PERCENT"))), -1))
                    ' A row whose ACTIVE field is not True is shown as "In-Active".
                    If VJDataSet.Tables(0).Rows(VJCnt).Item("ACTIVE") = True Then
                        lstviewTaxes.Items.Item(VJCnt).SubItems.Add("Active")
                    Else
                        lstviewTaxes.Items.Item(VJCnt).SubItems.Add("In-Active")
                    End If
                Next
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Tax Options", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()

        End Try

    End Sub

    ''' <summary>
    ''' Counts rows whose status column reads exactly "Active"; "In-Active" never matches. Used by
    ''' Save, cmdAdd_Click and chbActive_CheckedChanged to keep at most one active option.
    ''' </summary>
    Private Function CountActiveOptions() As Integer

        'Lets go through all entries in the list view, and see how many are active
        'the value must not exceed 1.
        Dim counter As Integer
        Dim ActiveCounter As Integer

        For counter = 0 To lstviewTaxes.Items.Count - 1
            If lstviewTaxes.Items(counter).SubItems(2).Text = "Active" Then
                ActiveCounter += 1
            End If
        Next

        'return the result
        Return ActiveCounter

    End Function

    Private Sub Save()

        SubMain.WaitCursor()

        Try

            ' With an empty list nothing is deleted or written, so the table keeps its previous
            ' rows.
            If lstviewTaxes.Items.Count > 0 Then

                ' Save refuses the whole list if more than one row is active, and writes nothing.
                If CountActiveOptions() > 1 Then
                    'To many tax options are active at any given point in time.
                    MessageBox.Show("Only 1 tax option can be active at any given time. Please make the tax option thats active inactive.", _
                                    "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim TaxID As Integer
                'Start a DB transaction, if all goes well then do a commit, else rollback.
                Dim VJTrans As System.Data.OleDb.OleDbTransaction = VJDBConn.BeginTransaction

                Try
                    Dim SQL As String
                    Dim VJComm As System.Data.OleDb.OleDbCommand
                    Dim VJRetVal As Short
                    Dim Active As Boolean
                    Dim Tempvalue As String

                    ' The table is emptied and rebuilt from the list, so every list row becomes a
                    ' new row and rows missing from the list are gone after commit.
                    SQL = "DELETE FROM VJ_TAX_OPTIONS"

                    VJComm = New System.Data.OleDb.OleDbCommand(SQL, VJDBConn)
                    VJComm.Transaction = VJTrans
                    VJRetVal = VJComm.ExecuteNonQuery

                    'ok not we go through the list items and nfn.
                    For TaxID = 0 To lstviewTaxes.Items.Count - 1

                        If lstviewTaxes.Items(TaxID).SubItems(2).Text = "Active" Then
                            Active = True
                        Else
                            Active = False
                        End If

                        ' Rebuilds the number from the displayed text: "14.00%" becomes "14.00",
                        ' then CDbl gives 14 and /100 stores 0.14. CDbl uses the regional
                        ' settings, matching how FormatPercent wrote the text.
                        Tempvalue = lstviewTaxes.Items(TaxID).SubItems(1).Text.Replace("%", "")

                        ' OleDb binds "?" placeholders by the order parameters are added, not by
                        ' their names, so the three AddWithValue calls must stay in column order.
                        SQL = "INSERT INTO VJ_TAX_OPTIONS (TAX_NAME, TAX_PERCENT, ACTIVE) VALUES (?, ?, ?)"

                        VJComm = New System.Data.OleDb.OleDbCommand(SQL, VJDBConn)
                        VJComm.Parameters.AddWithValue("@TAX_NAME", lstviewTaxes.Items(TaxID).Text)
                        VJComm.Parameters.AddWithValue("@TAX_PERCENT", CDbl(Tempvalue) / 100)
                        VJComm.Parameters.AddWithValue("@ACTIVE", Active)
                        VJComm.Transaction = VJTrans
                        VJRetVal = VJComm.ExecuteNonQuery

                    Next

                    ' Commit happens only after every insert succeeded; any exception in the
                    ' delete or an insert goes to the Rollback below, which keeps the old rows.
                    VJTrans.Commit()

                    'And finally disable the save button to prevent duplicate entries from popping up.
                    cmdRemove.Enabled = False
                    cmdSave.Enabled = False
                    lstviewTaxes.Enabled = False
                    grpAddEdit.Enabled = False

                Catch ErrorTrap As Exception
                    VJTrans.Rollback()
                    SubMain.AppErrors("Unable to process database transaction: " & ErrorTrap.Message, ErrorTrap.Source.ToString, "Saving Contract Payment", Me.Name.ToString)
                End Try

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Tax Options", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()

        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Appends a new row built from the input fields; the rate shown is numTaxValue divided by 100,
    ''' so 7.5 becomes 0.075 and is shown as about "7.50%".
    ''' </summary>
    Private Sub cmdAdd_Click() Handles cmdAdd.Click

        SubMain.WaitCursor()

        Try

            Dim Activecnt As Integer

            If tbxTaxName.Text = "" Then
                SubMain.BallonError("Video Junky", "Please enter a name for your tax option.", tbxTaxName)
                Exit Sub
            End If

            'Add the tax name people.
            'check the active field, if not Null then make sure that only 1 option exists.

            Activecnt = CountActiveOptions()

            lstviewTaxes.Items.Add(tbxTaxName.Text)
            lstviewTaxes.Items(lstviewTaxes.Items.Count - 1).SubItems.Add(FormatPercent(numTaxValue.Value / 100, -1))

            If chbActive.Checked = True Then
                ' When another row is already active, a checked new option is added as "In-Active"
                ' with no message, keeping at most one active row.
                If Activecnt > 0 Then
                    lstviewTaxes.Items(lstviewTaxes.Items.Count - 1).SubItems.Add("In-Active")
                Else
                    lstviewTaxes.Items(lstviewTaxes.Items.Count - 1).SubItems.Add("Active")
                End If
            Else
                lstviewTaxes.Items(lstviewTaxes.Items.Count - 1).SubItems.Add("In-Active")
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Adding a tax option", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()

        End Try

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        SubMain.WaitCursor()

        Try
            'Make sure that there is something selected
            If lstviewTaxes.SelectedItems.Count > 0 Then
                'remove the selected item
                lstviewTaxes.SelectedItems(0).Remove()
            Else
                MessageBox.Show("Please select a tax option to remove.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Removing tax options", Me.Name.ToString)

        Finally
            SubMain.RestoreCursor()    'Change cursor back
        End Try

    End Sub

    ''' <summary>
    ''' Index of the list row bound to the edit fields, or -1 when none is; the TextChanged and
    ''' CheckedChanged handlers write back into this row only while it is 0 or more.
    ''' </summary>
    Dim LineNo As Integer = -1

    Private Sub lstviewTaxes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewTaxes.SelectedIndexChanged

        Try

            If lstviewTaxes.SelectedItems.Count > 0 Then
                LineNo = -1
                'when a new listview item is selected then populate fields below.
                LineNo = lstviewTaxes.SelectedIndices(0)

                tbxTaxName.Text = lstviewTaxes.SelectedItems(0).Text
                'Replace the % sign and use the regional options to convert this value to a number.
                Dim Templine As String = lstviewTaxes.SelectedItems(0).SubItems(1).Text.Replace("%", "")

                ' The displayed percentage without "%" goes back into numTaxValue as a
                ' whole-number rate, so "14.00%" sets it to 14.
                numTaxValue.Value = CDbl(Templine)
                ' Setting Checked here raises chbActive_CheckedChanged for this row; since the
                ' row's own status matches, that handler leaves the status as it is.
                If lstviewTaxes.SelectedItems(0).SubItems(2).Text = "Active" Then
                    chbActive.Checked = True
                Else
                    chbActive.Checked = False
                End If

                LineNo = lstviewTaxes.SelectedItems(0).Index
            Else
                LineNo = -1

            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Template Values", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxTaxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxTaxName.TextChanged
        ' While a row is bound, each keystroke renames that row; an empty box is ignored so a row
        ' never gets a blank name.
        If LineNo >= 0 Then
            If tbxTaxName.Text = "" Then
                'Do nothing
            Else
                lstviewTaxes.Items.Item(LineNo).Text = tbxTaxName.Text
            End If
        End If
    End Sub

    Private Sub numTaxValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTaxValue.TextChanged
        If LineNo >= 0 Then
            If numTaxValue.Text = "" Then
                'Do nothing
            Else
                ' Each change of the number rewrites the bound row's rate column in the same
                ' percent format that Save parses.
                lstviewTaxes.Items.Item(LineNo).SubItems(1).Text = FormatPercent(numTaxValue.Value / 100, -1)
            End If
        End If
    End Sub

    Private Sub chbActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbActive.CheckedChanged

        If LineNo >= 0 Then
            If chbActive.Checked = True Then
                ' Activating is refused only when this row is inactive and some other row is
                ' active; a row already marked "Active" is counted by CountActiveOptions, so it is
                ' checked against its own status first.
                If lstviewTaxes.Items(LineNo).SubItems(2).Text = "In-Active" And CountActiveOptions() > 0 Then
                    MessageBox.Show("Only 1 tax option can be active at any given time. Please make the tax option thats active inactive.", _
                                    "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Unchecking raises this handler again, which takes the unchecked branch and
                    ' sets the row to "In-Active", its existing value.
                    chbActive.Checked = False
                    Exit Sub
                Else
                    lstviewTaxes.Items(LineNo).SubItems(2).Text = "Active"
                End If
            Else
                ' Unchecking always marks the bound row inactive, so no active row may remain.
                lstviewTaxes.Items(LineNo).SubItems(2).Text = "In-Active"
            End If
        End If
    End Sub

End Class
