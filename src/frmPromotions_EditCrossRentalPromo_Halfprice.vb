' Edits the rental promotions named HALF PRICE. LoadPromotions copies those rows from
' VJ_RENTAL_PROMOTIONS into a list view. Selecting a row copies its values into the editor
' controls and stores the row's index in LineNo. Each editor control's change handler then writes
' its value back into that row, so the list view holds the working copy until Save issues one
' parameterized UPDATE per row, keyed on PROMO_ID. Day flags are held as "X" or "-" text in the
' list and as Booleans in the database and checkboxes, and CheckActive and CheckActiveBoolen
' convert between the two.
Option Strict Off
Option Explicit On
Public Class frmPromotions_EditCrossRentalPromo_Halfprice
    ''' <summary>
    ''' Index of the list row the editor controls currently write into. A value of -1 means no row
    ''' is bound, and every change handler skips its write-back in that case.
    ''' </summary>
    Private LineNo As Integer = -1
    ''' <summary>
    ''' Applies the shared XP styling first, then the optional colour scheme from the config file.
    ''' </summary>
    Private Sub frmTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
    End Sub
    Private Sub frmTemplate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Reads the settings from Video_Junky.config in the startup folder. It changes nothing unless
    ''' EnableColourScheme is the exact string TRUE. A colour value that ColorTranslator.FromHtml
    ''' cannot parse throws, which stops the remaining styling and is reported through AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            ' Load Control Setup
            Dim Settings As New clsConfigSettingClass
            Dim ctrlControl As Control
            ' Set document
            Settings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If Settings.MyGet("EnableColourScheme") = "TRUE" Then
                ' Check for Toolbar Styling
                If Settings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' Accepts an HTML colour name or a #RRGGBB value taken from the ToolbarColour
                    ' setting.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Reset Font Colours
                For Each ctrlControl In BlendPanel1.Controls
                    ctrlControl.ForeColor = ColorTranslator.FromHtml(Settings.MyGet("FontColour"))
                Next
                ' Set Blend Direction
                Select Case Settings.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                End Select
                ' Force a repaint of Blend Panel
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Converts a Boolean day flag to the list's display text: True gives "X" and False gives "-".
    ''' </summary>
    Private Function CheckActive(ByVal Value As Boolean) As String
        If Value = True Then
            CheckActive = "X"
        Else
            CheckActive = "-"
        End If
    End Function
    ''' <summary>
    ''' Reverse of CheckActive. Only the exact text "X" gives True; "-", an empty string or anything
    ''' else gives False.
    ''' </summary>
    Private Function CheckActiveBoolen(ByVal Value As String) As Boolean
        If Value = "X" Then
            CheckActiveBoolen = True
        Else
            CheckActiveBoolen = False
        End If
    End Function
    ''' <summary>
    ''' Fills both category combos from VJ_RENTAL_CATEGORIES. It must run before a row is selected,
    ''' because the selection handler sets SelectedValue, which can only match items that are
    ''' already bound.
    ''' </summary>
    Friend Sub GetCategories()
        Try
            ' The same adapter fills two separate DataSets so that each combo gets its own table.
            ' If both combos were bound to one table, they would share a currency position through
            ' the form's BindingContext, and choosing a category in one combo would move the
            ' other.
            Dim dta As New OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim ds1, ds2 As New DataSet
            ' Get Rental Category list for Rental Category 1
            dta.Fill(ds1)
            cmdRentalCat1.DataSource = ds1.Tables(0)
            cmdRentalCat1.DisplayMember = "RENTL_CATEGORY"
            ' The value member is CATEGORY_ID, so SelectedValue is the id. The list stores that id
            ' in columns 3 and 4, not the category name.
            cmdRentalCat1.ValueMember = "CATEGORY_ID"
            ' Get Rental Category list for Rental Category 2
            dta.Fill(ds2)
            cmdRentalCat2.DataSource = ds2.Tables(0)
            cmdRentalCat2.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat2.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub
    Friend Sub LoadPromotions()
        WaitCursor()
        Try
            ' Remove all items from the viewer
            lstviewPromoViewer.Items.Clear()
            ' Reset here because the old row indices no longer exist once the list is cleared.
            LineNo = -1
            ' Loads only rows named HALF PRICE. Delete All removes the same set of rows.
            Dim SQLString As String = "SELECT * FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'HALF PRICE'"
            Dim dta As New OleDb.OleDbDataAdapter(SQLString, VJDBConn)
            Dim dst As New DataSet
            dta.Fill(dst)
            If dst.Tables(0).Rows.Count > 0 Then
                ' Loop through all the entrys and show in viewer
                For Counter As Integer = 0 To dst.Tables(0).Rows.Count - 1
                    lstviewPromoViewer.Items.Add(dst.Tables(0).Rows(Counter)("PROMO_ID"))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("PROMO_NAME"))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("NO_OF_ITEMS"))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("CATEGORY_1"))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("CATEGORY_2"))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("RENTAL_DAYS"))
                    ' Convert price to Currency format
                    lstviewPromoViewer.Items(Counter).SubItems.Add(FormatCurrency(dst.Tables(0).Rows(Counter)("TOTAL_PRICE"), 2))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(dst.Tables(0).Rows(Counter)("APPLY_TO"))
                    ' Add Days Active in a tick/cross format
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("MON")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("TUE")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("WED")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("THUR")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("FRI")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("SAT")))
                    lstviewPromoViewer.Items(Counter).SubItems.Add(CheckActive(dst.Tables(0).Rows(Counter)("SUN")))
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Promotions", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every row in the list back to the database, whether or not it was edited. Nothing
    ''' happens when the list is empty.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            ' Check if we have a promotion otherwise ingnore
            If lstviewPromoViewer.Items.Count > 0 Then
                ' Create a command object model
                Dim cmdSQLCommand As New OleDb.OleDbCommand
                cmdSQLCommand.Connection = VJDBConn
                Dim CurrentPos As Integer
                Dim SQLCommandText As String
                Dim RecCount As Integer
                For CurrentPos = 0 To lstviewPromoViewer.Items.Count - 1
                    ' OleDb binds "?" placeholders by position, not by name. The AddWithValue
                    ' calls below must therefore stay in the same order as the placeholders,
                    ' ending with PROMO_ID for the WHERE clause.
                    SQLCommandText = "UPDATE VJ_RENTAL_PROMOTIONS SET " & _
                    "NO_OF_ITEMS = ? , " & _
                    "CATEGORY_1 = ? , " & _
                    "CATEGORY_2 = ? ,  " & _
                    "RENTAL_DAYS = ? , " & _
                    "TOTAL_PRICE = ? , " & _
                    "APPLY_TO = ? ,  " & _
                    "MON = ?, " & _
                    "TUE = ?, " & _
                    "WED = ? , " & _
                    "THUR = ? , " & _
                    "FRI = ? ,  " & _
                    "SAT = ? , " & _
                    "SUN = ? " & _
                    " WHERE PROMO_ID = ?"
                    cmdSQLCommand.CommandText = SQLCommandText
                    cmdSQLCommand.Parameters.Clear()
                    ' Values are passed as the list's display text, and the provider converts them
                    ' to the column types. Only the price is converted explicitly, because its
                    ' text carries currency formatting.
                    cmdSQLCommand.Parameters.AddWithValue("NO_OF_ITEMS", lstviewPromoViewer.Items(CurrentPos).SubItems(2).Text)
                    cmdSQLCommand.Parameters.AddWithValue("CATEGORY_1", lstviewPromoViewer.Items(CurrentPos).SubItems(3).Text)
                    cmdSQLCommand.Parameters.AddWithValue("CATEGORY_2", lstviewPromoViewer.Items(CurrentPos).SubItems(4).Text)
                    cmdSQLCommand.Parameters.AddWithValue("RENTAL_DAYS", lstviewPromoViewer.Items(CurrentPos).SubItems(5).Text)
                    cmdSQLCommand.Parameters.AddWithValue("TOTAL_PRICE", CDbl(lstviewPromoViewer.Items(CurrentPos).SubItems(6).Text))
                    cmdSQLCommand.Parameters.AddWithValue("APPLY_TO", lstviewPromoViewer.Items(CurrentPos).SubItems(7).Text)
                    ' The "X" or "-" text is turned back into a Boolean for the day columns.
                    cmdSQLCommand.Parameters.AddWithValue("MON", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(8).Text))
                    cmdSQLCommand.Parameters.AddWithValue("TUE", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(9).Text))
                    cmdSQLCommand.Parameters.AddWithValue("WED", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(10).Text))
                    cmdSQLCommand.Parameters.AddWithValue("THUR", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(11).Text))
                    cmdSQLCommand.Parameters.AddWithValue("FRI", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(12).Text))
                    cmdSQLCommand.Parameters.AddWithValue("SAT", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(13).Text))
                    cmdSQLCommand.Parameters.AddWithValue("SUN", CheckActiveBoolen(lstviewPromoViewer.Items(CurrentPos).SubItems(14).Text))
                    cmdSQLCommand.Parameters.AddWithValue("PROMO_ID", lstviewPromoViewer.Items(CurrentPos).Text)
                    ' If no record has this PROMO_ID, the update affects zero rows and the loop
                    ' moves on to the next row.
                    RecCount = cmdSQLCommand.ExecuteNonQuery
                Next
                ' These two lines run only after every row has been written. If an update throws
                ' partway through, the rows before it are already saved and the Save button stays
                ' enabled.
                cmdSave.Enabled = False
                grpPromoEditor.Enabled = False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Promotions", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    ''' <summary>
    ''' Setting each checkbox raises its CheckedChanged handler. When a row is bound, this also
    ''' marks all seven day columns of that row as "X".
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        WaitCursor()
        Try
            chbMon.Checked = True
            chbTue.Checked = True
            chbWed.Checked = True
            chbThur.Checked = True
            chbFri.Checked = True
            chbSat.Checked = True
            chbSun.Checked = True
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Selecting All Days", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears all seven checkboxes. Through the CheckedChanged handlers, a bound row's day columns
    ''' all become "-".
    ''' </summary>
    Private Sub mnuUnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnSelectAll.Click
        WaitCursor()
        Try
            chbMon.Checked = False
            chbTue.Checked = False
            chbWed.Checked = False
            chbThur.Checked = False
            chbFri.Checked = False
            chbSat.Checked = False
            chbSun.Checked = False
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Un-Selecting Active Days", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes only the first selected row, by its PROMO_ID. Answering No or Cancel does nothing.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        WaitCursor()
        Try
            If lstviewPromoViewer.SelectedItems.Count > 0 Then
                Dim strResponse As System.Windows.Forms.DialogResult
                strResponse = MessageBox.Show("Are you sure you want to delete this rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                If strResponse = DialogResult.Yes Then
                    Dim SQLString As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID =  ?"
                    Dim cmdDeletePlanCriteria As New OleDb.OleDbCommand(SQLString, VJDBConn)
                    cmdDeletePlanCriteria.Parameters.AddWithValue("PROMO_ID", lstviewPromoViewer.SelectedItems.Item(0).Text)
                    ' The list is reloaded only when the database reports at least one deleted
                    ' row. Reloading also resets LineNo, so the editor no longer writes into any
                    ' row.
                    Dim intRecordsAffected As Int16 = cmdDeletePlanCriteria.ExecuteNonQuery()
                    If intRecordsAffected > 0 Then
                        ' Reload rental promotions list
                        LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Deleting Promotions", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Removes every HALF PRICE promotion from the table. This is the same set of rows
    ''' LoadPromotions shows, not just the items currently in the list.
    ''' </summary>
    Private Sub mnuDeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteAll.Click
        WaitCursor()
        Try
            If lstviewPromoViewer.Items.Count > 0 Then
                Dim strResponse As System.Windows.Forms.DialogResult
                strResponse = MessageBox.Show("Are you sure you want to delete all rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                If strResponse = DialogResult.Yes Then
                    Dim SQLString As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME =  'HALF PRICE'"
                    Dim cmdDeletePlanCriteria As New OleDb.OleDbCommand(SQLString, VJDBConn)
                    Dim intRecordsAffected As Int16 = cmdDeletePlanCriteria.ExecuteNonQuery()
                    If intRecordsAffected > 0 Then
                        ' Reload rental promotions list
                        LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Deleting All Promotions", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the editor to the newly selected row. The event also fires when the selection is
    ''' cleared; in that case this code does nothing and LineNo keeps its previous value.
    ''' </summary>
    Private Sub lstviewPromoViewer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewPromoViewer.SelectedIndexChanged
        Try
            If lstviewPromoViewer.SelectedItems.Count > 0 Then
                ' Set to -1 before the controls are filled. The assignments below raise the change
                ' handlers, and with -1 those handlers skip writing old or half-loaded values into
                ' any row.
                LineNo = -1
                ' Only rows whose name column is HALF PRICE are bound. Any other name leaves
                ' LineNo at -1, so edits are not written into the list.
                Select Case lstviewPromoViewer.SelectedItems.Item(0).SubItems(1).Text
                    Case "HALF PRICE"
                        tbxNoOfItems.Text = lstviewPromoViewer.SelectedItems.Item(0).SubItems(2).Text
                        ' The category columns hold CATEGORY_ID text, which is converted to Long
                        ' so it can match the combos' value member. Text that is not numeric
                        ' throws, and binding stops here.
                        cmdRentalCat1.SelectedValue = CLng(lstviewPromoViewer.SelectedItems.Item(0).SubItems(3).Text)
                        cmdRentalCat2.SelectedValue = CLng(lstviewPromoViewer.SelectedItems.Item(0).SubItems(4).Text)
                        cmbApply_To.Text = lstviewPromoViewer.SelectedItems.Item(0).SubItems(7).Text
                        chbMon.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(8).Text)
                        chbTue.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(9).Text)
                        chbWed.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(10).Text)
                        chbThur.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(11).Text)
                        chbFri.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(12).Text)
                        chbSat.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(13).Text)
                        chbSun.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems.Item(0).SubItems(14).Text)
                        ' Set last, once every control already shows this row's values, so that
                        ' later user edits go into this row.
                        LineNo = lstviewPromoViewer.SelectedItems.Item(0).Index
                End Select
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each day handler copies its checkbox into that day's column (8 for Monday through 14 for
    ''' Sunday) of the bound row, stored as "X" or "-".
    ''' </summary>
    Private Sub chbMon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMon.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(8).Text = CheckActive(chbMon.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbTue_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTue.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(9).Text = CheckActive(chbTue.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbWed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbWed.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(10).Text = CheckActive(chbWed.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbThur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbThur.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(11).Text = CheckActive(chbThur.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbFri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbFri.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(12).Text = CheckActive(chbFri.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbSat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSat.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(13).Text = CheckActive(chbSat.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbSun_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSun.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(14).Text = CheckActive(chbSun.Checked)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the item count into column 2 only while the text is numeric. For example, typing "3a"
    ''' after "3" leaves the list showing "3".
    ''' </summary>
    Private Sub tbxNoOfItems_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxNoOfItems.TextChanged
        Try
            If LineNo >= 0 Then
                If IsNumeric(tbxNoOfItems.Text) Then
                    lstviewPromoViewer.Items(LineNo).SubItems(2).Text = tbxNoOfItems.Text
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen Apply To text into column 7 of the bound row.
    ''' </summary>
    Private Sub cmbApply_To_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbApply_To.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(7).Text = cmbApply_To.Text
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected CATEGORY_ID into column 3. With Option Strict Off, the object value is
    ''' converted to text when it is assigned.
    ''' </summary>
    Private Sub cmdRentalCat1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRentalCat1.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(3).Text = cmdRentalCat1.SelectedValue
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected CATEGORY_ID into column 4, the same way the first category combo fills
    ''' column 3.
    ''' </summary>
    Private Sub cmdRentalCat2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRentalCat2.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(4).Text = cmdRentalCat2.SelectedValue
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
End Class
