''' <summary>
''' Edits the cross-category rental promotions. LoadPromotions reads the rows named 'CROSS CATEGORY'
''' into the list view, one item per promotion, with each day flag shown as "X" or "-". Selecting an
''' item copies its values into the editor controls and stores its index in LineNo. Each editor's
''' change handler then writes its new value back into that item, so the list view holds the pending
''' edits until Save writes every item back by PROMO_ID. GetCategories has to fill both category
''' combo boxes before an item is selected, because selection sets their SelectedValue.
''' </summary>
Public Class frmPromotions_EditCrossRentalPromo

    ''' <summary>
    ''' Index of the list item that the editor controls write into. -1 means no item, and every
    ''' change handler checks this before writing. It is -1 at the start, after each reload and
    ''' while a selection is being copied into the controls.
    ''' </summary>
    Private LineNo As Integer = -1

    ''' <summary>
    ''' Load applies only the visual style and the colour scheme. It does not fill the categories or
    ''' the promotions, so GetCategories and LoadPromotions must be called on the form separately.
    ''' </summary>
    Private Sub frmTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
    End Sub
    Private Sub frmTemplate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Reads the scheme from Video_Junky.config in the startup folder and changes nothing unless
    ''' EnableColourScheme reads "TRUE". Colours are HTML colour strings converted by
    ''' ColorTranslator.FromHtml. Any failure, such as an unparseable colour, is passed to
    ''' AppErrors, and the colours set before that point stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfigSetting As New clsConfigSettingClass
            objConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If objConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then
                ' The custom toolbar colour is used only when CustomerToolBar is "TRUE"; otherwise
                ' the toolbar falls back to its default background.
                If objConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Only controls placed directly on BlendPanel1 get the font colour; controls
                ' nested inside a group box on the panel are not reached by this loop.
                For Each c As Control In BlendPanel1.Controls
                    c.ForeColor = System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("FontColour"))
                Next
                ' BlendDir picks the gradient direction between StartColour and EndColour. A value
                ' matching none of the four cases leaves the panel's existing blend unchanged.
                Select Case objConfigSetting.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                            System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                          System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                          System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                          System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfigSetting.MyGet("EndColour")))


                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Converts a database day flag to the text shown in the list, "X" for True and "-" for False.
    ''' The list columns and the checkboxes round-trip through this function and CheckActiveBoolen.
    ''' </summary>
    Private Function CheckActive(ByVal Value As Boolean) As String
        If Value = True Then
            Return "X"
        Else
            Return "-"
        End If
    End Function

    ''' <summary>
    ''' Reverse of CheckActive. Only the exact text "X" gives True, so "-", an empty cell or any
    ''' other text all read as False.
    ''' </summary>
    Private Function CheckActiveBoolen(ByVal Value As String) As Boolean
        If Value = "X" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Fills both category combo boxes from VJ_RENTAL_CATEGORIES, showing RENTL_CATEGORY and using
    ''' CATEGORY_ID as the value that the list columns store.
    ''' </summary>
    Friend Sub GetCategories()
        Try
            Dim RateAdapter As New OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", SubMain.VJDBConn)
            Dim ratedataset As New DataSet
            RateAdapter.Fill(ratedataset)
            cmdRentalCat1.DataSource = ratedataset.Tables(0)
            cmdRentalCat1.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat1.ValueMember = "CATEGORY_ID"

            ' The second combo gets its own DataSet, filled by a second query, rather than sharing
            ' the first table. Two combos bound to the same table on one form share a currency
            ' manager, so choosing a category in one would move the other.
            Dim ratedataset2 As New DataSet
            RateAdapter.Fill(ratedataset2)
            cmdRentalCat2.DataSource = ratedataset2.Tables(0)
            cmdRentalCat2.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat2.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the database, discarding any unsaved edits held in the list items.
    ''' </summary>
    Friend Sub LoadPromotions()
        SubMain.WaitCursor()
        Try
            lstviewPromoViewer.Items.Clear()
            ' Indexes from the old list no longer apply once it is cleared, so editing is switched
            ' off until a new selection is made.
            LineNo = -1

            Dim strSQLSelect As String = "SELECT * FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'CROSS CATEGORY'"
            Dim RateAdapter As New OleDb.OleDbDataAdapter(strSQLSelect, SubMain.VJDBConn)
            Dim ratedataset As New DataSet
            RateAdapter.Fill(ratedataset)
            If ratedataset.Tables(0).Rows.Count > 0 Then
                Dim i As Integer
                ' The sub-item order set here fixes the column layout used everywhere else: 0
                ' PROMO_ID, 1 name, 2 item count, 3 and 4 category ids, 5 rental days, 6 price, 7
                ' apply-to, 8 to 14 Monday through Sunday. Items(i) lines up with row i because
                ' the list was cleared above.
                For i = 0 To ratedataset.Tables(0).Rows.Count - 1
                    lstviewPromoViewer.Items.Add(ratedataset.Tables(0).Rows(i).Item("PROMO_ID"))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("PROMO_NAME"))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("NO_OF_ITEMS"))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("CATEGORY_1"))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("CATEGORY_2"))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("RENTAL_DAYS"))
                    ' The price is stored as currency text with two decimals, so 4.5 shows as 4.50
                    ' with the local currency symbol. Save turns it back into a number with CDbl.
                    lstviewPromoViewer.Items(i).SubItems.Add(FormatCurrency(ratedataset.Tables(0).Rows(i).Item("TOTAL_PRICE"), 2))
                    lstviewPromoViewer.Items(i).SubItems.Add(ratedataset.Tables(0).Rows(i).Item("APPLY_TO"))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("MON")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("TUE")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("WED")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("THUR")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("FRI")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("SAT")))
                    lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(ratedataset.Tables(0).Rows(i).Item("SUN")))
                Next
            End If


        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Saved Promotions", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every list item back to its database row, whether or not it was edited. Nothing
    ''' happens when the list is empty.
    ''' </summary>
    Private Sub Save()
        SubMain.WaitCursor()
        Try
            If lstviewPromoViewer.Items.Count > 0 Then
                ' One command is reused for every row, so its parameter list is cleared on each
                ' pass before the new values are added.
                Dim VJDBCommand As New OleDb.OleDbCommand
                VJDBCommand.Connection = SubMain.VJDBConn

                Dim i As Integer
                For i = 0 To lstviewPromoViewer.Items.Count - 1
                    ' OleDb binds "?" placeholders by position, not by name. The AddWithValue
                    ' calls below must therefore follow the same order as the SET columns, with
                    ' PROMO_ID last for the WHERE clause.
                    Dim strSQLUpdate As String = "UPDATE VJ_RENTAL_PROMOTIONS SET NO_OF_ITEMS = ? , " & _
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
                     "SUN = ?  " & _
                     "WHERE PROMO_ID = ?"

                    VJDBCommand.CommandText = strSQLUpdate
                    VJDBCommand.Parameters.Clear()
                    VJDBCommand.Parameters.AddWithValue("@NO_OF_ITEMS", lstviewPromoViewer.Items(i).SubItems(2).Text)
                    VJDBCommand.Parameters.AddWithValue("@CATEGORY_1", lstviewPromoViewer.Items(i).SubItems(3).Text)
                    VJDBCommand.Parameters.AddWithValue("@CATEGORY_2", lstviewPromoViewer.Items(i).SubItems(4).Text)
                    ' Rental days has no editor control on this form, so column 5 is written back
                    ' exactly as it was loaded.
                    VJDBCommand.Parameters.AddWithValue("@RENTAL_DAYS", lstviewPromoViewer.Items(i).SubItems(5).Text)
                    VJDBCommand.Parameters.AddWithValue("@TOTAL_PRICE", CDbl(lstviewPromoViewer.Items(i).SubItems(6).Text))
                    VJDBCommand.Parameters.AddWithValue("@APPLY_TO", lstviewPromoViewer.Items(i).SubItems(7).Text)
                    ' The "X"/"-" day columns are turned back into booleans for the database.
                    VJDBCommand.Parameters.AddWithValue("@MON", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(8).Text))
                    VJDBCommand.Parameters.AddWithValue("@TUE", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(9).Text))
                    VJDBCommand.Parameters.AddWithValue("@WED", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(10).Text))
                    VJDBCommand.Parameters.AddWithValue("@THUR", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(11).Text))
                    VJDBCommand.Parameters.AddWithValue("@FRI", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(12).Text))
                    VJDBCommand.Parameters.AddWithValue("@SAT", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(13).Text))
                    VJDBCommand.Parameters.AddWithValue("@SUN", CheckActiveBoolen(lstviewPromoViewer.Items(i).SubItems(14).Text))
                    VJDBCommand.Parameters.AddWithValue("@PROMO_ID", lstviewPromoViewer.Items(i).Text)
                    Dim RowsAffected As Integer = VJDBCommand.ExecuteNonQuery()
                Next
                ' After a successful pass the save button and the editor group are disabled. If
                ' any row update throws, the loop stops at that row and both stay enabled.
                cmdSave.Enabled = False
                grpPromoEditor.Enabled = False
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Promotions", Me.Name.ToString)
        End Try
    End Sub
#Region "Toolbar"
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Me.Save()
    End Sub

#End Region

#Region "Context Menus"
    ''' <summary>
    ''' Setting each checkbox raises its CheckedChanged handler. When an item is being edited
    ''' (LineNo &gt;= 0), all seven day columns of that item become "X" as well.
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        SubMain.WaitCursor()
        Try
            chbMon.Checked = True
            chbTue.Checked = True
            chbWed.Checked = True
            chbThur.Checked = True
            chbFri.Checked = True
            chbSat.Checked = True
            chbSun.Checked = True
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Selecting All Days", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Select All, but each day column of the item being edited becomes "-".
    ''' </summary>
    Private Sub mnuUnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnSelectAll.Click
        SubMain.WaitCursor()
        Try
            chbMon.Checked = False
            chbTue.Checked = False
            chbWed.Checked = False
            chbThur.Checked = False
            chbFri.Checked = False
            chbSat.Checked = False
            chbSun.Checked = False
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Un-Selecting Active Days", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the database row of the first selected item. Only a Yes answer deletes; No and
    ''' Cancel both leave everything as it is.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        SubMain.WaitCursor()
        Try
            If lstviewPromoViewer.SelectedItems.Count > 0 Then
                Dim DR As DialogResult
                DR = MessageBox.Show("Are you sure you want to delete this rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If DR = Windows.Forms.DialogResult.Yes Then
                    Dim strSQLRentals As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID =  ?"
                    Dim VJDBCommand As New OleDb.OleDbCommand(strSQLRentals, SubMain.VJDBConn)
                    VJDBCommand.Parameters.AddWithValue("@PROMO_ID", lstviewPromoViewer.SelectedItems(0).Text)
                    Dim RowsAffected As Int16 = VJDBCommand.ExecuteNonQuery()
                    If RowsAffected > 0 Then
                        ' Reloading resets LineNo to -1, so the editors stop pointing at the
                        ' removed item. If no row was affected, the list is left unchanged.
                        LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting Promotion", Me.Name.ToString)
        End Try
    End Sub
   
    ''' <summary>
    ''' Removes every 'CROSS CATEGORY' promotion from the table, including rows not shown in the
    ''' list. The list only has to be non-empty for the prompt to appear.
    ''' </summary>
    Private Sub mnuDeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteAll.Click
        SubMain.WaitCursor()
        Try
            If lstviewPromoViewer.Items.Count > 0 Then
                Dim DR As DialogResult
                DR = MessageBox.Show("Are you sure you want to delete all rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If DR = Windows.Forms.DialogResult.Yes Then
                    Dim strSQLRentals As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME =  'CROSS CATEGORY'"
                    Dim VJDBCommand As New OleDb.OleDbCommand(strSQLRentals, SubMain.VJDBConn)
                    Dim RowsAffected As Int16 = VJDBCommand.ExecuteNonQuery()
                    If RowsAffected > 0 Then
                        LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting All Promotions", Me.Name.ToString)
        End Try
    End Sub
#End Region
#Region "Grid Actions"
    ''' <summary>
    ''' Copies the selected item into the editor controls. When the selection is cleared, LineNo
    ''' keeps its previous value, so the editors still write into that earlier item.
    ''' </summary>
    Private Sub lstviewPromoViewer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewPromoViewer.SelectedIndexChanged
        Try
            If lstviewPromoViewer.SelectedItems.Count > 0 Then
                ' LineNo must be -1 while the controls are filled. Otherwise every change handler
                ' raised below would copy the new item's values into the previously edited item,
                ' one field at a time.
                LineNo = -1
                ' Only items whose name column is "CROSS CATEGORY" are loaded into the editor. Any
                ' other name leaves LineNo at -1, so edits to the controls are not recorded.
                Select Case lstviewPromoViewer.SelectedItems(0).SubItems(1).Text
                    Case "CROSS CATEGORY"
                        tbxNoOfItems.Text = lstviewPromoViewer.SelectedItems(0).SubItems(2).Text
                        ' The category columns hold CATEGORY_ID text. They are converted to Long
                        ' so the combo can select the entry whose ValueMember matches.
                        ' GetCategories must already have bound the combo.
                        cmdRentalCat1.SelectedValue = CLng(lstviewPromoViewer.SelectedItems(0).SubItems(3).Text)
                        cmdRentalCat2.SelectedValue = CLng(lstviewPromoViewer.SelectedItems(0).SubItems(4).Text)
                        cmbApply_To.Text = lstviewPromoViewer.SelectedItems(0).SubItems(7).Text
                        chbMon.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(8).Text)
                        chbTue.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(9).Text)
                        chbWed.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(10).Text)
                        chbThur.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(11).Text)
                        chbFri.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(12).Text)
                        chbSat.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(13).Text)
                        chbSun.Checked = CheckActiveBoolen(lstviewPromoViewer.SelectedItems(0).SubItems(14).Text)
                        ' Set only after every control is filled, so the change handlers start
                        ' writing to this item only from here on.
                        LineNo = lstviewPromoViewer.SelectedItems(0).Index
                End Select
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This and the next six handlers mirror one checkbox each into day columns 8 to 14 of the item
    ''' being edited, as "X" or "-".
    ''' </summary>
    Private Sub chbMon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMon.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(8).Text = CheckActive(chbMon.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbTue_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTue.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(9).Text = CheckActive(chbTue.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbWed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbWed.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(10).Text = CheckActive(chbWed.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbThur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbThur.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(11).Text = CheckActive(chbThur.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbFri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbFri.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(12).Text = CheckActive(chbFri.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbSat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSat.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(13).Text = CheckActive(chbSat.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub chbSun_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSun.CheckedChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(14).Text = CheckActive(chbSun.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only numeric text is copied into column 2. For example, "3" updates the item, while "3a" or
    ''' an empty box leaves the last numeric value in place.
    ''' </summary>
    Private Sub tbxNoOfItems_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxNoOfItems.TextChanged
        Try
            If LineNo >= 0 Then
                If IsNumeric(tbxNoOfItems.Text) Then
                    lstviewPromoViewer.Items(LineNo).SubItems(2).Text = tbxNoOfItems.Text
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the apply-to text into column 7 of the item being edited.
    ''' </summary>
    Private Sub cmbApply_To_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbApply_To.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(7).Text = cmbApply_To.Text
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the selected CATEGORY_ID, converted to text, in column 3. This is the value Save
    ''' sends as CATEGORY_1.
    ''' </summary>
    Private Sub cmdRentalCat1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRentalCat1.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(3).Text = cmdRentalCat1.SelectedValue
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the first category combo, but for column 4, which Save sends as CATEGORY_2.
    ''' </summary>
    Private Sub cmdRentalCat2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRentalCat2.SelectedIndexChanged
        Try
            If LineNo >= 0 Then
                lstviewPromoViewer.Items(LineNo).SubItems(4).Text = cmdRentalCat2.SelectedValue
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub
#End Region

End Class
