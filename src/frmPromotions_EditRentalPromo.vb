''' <summary>
''' Loads the rental promotions whose PROMO_NAME is 'RENTAL PROMOTIONS' into a list view and lets
''' the user edit the selected row. The editor is a set of textboxes, a category combo, an apply-to
''' combo and seven day checkboxes. The list view is the working copy: each editor control's change
''' handler copies its value into the sub-items of the row at LineNo, and Save reads only those
''' sub-items, sending one parameterized UPDATE per row. LineNo is -1 whenever no row is bound, so
''' the handlers do not write while the list is reloaded or while the editor is being filled from a
''' newly selected row. Days are held in the list as "X" or "-" text and are converted to and from
''' Booleans by CheckActive and CheckActiveBoolen. The load handler calls neither GetCategories nor
''' LoadPromotions, so the category combo and the list stay empty until a caller invokes them.
''' </summary>
Public Class frmPromotions_EditRentalPromo

#Region "Local Variable Declarations"
    ''' <summary>
    ''' Price shown in tbxPrice when it last gained focus with numeric text. The Leave handler puts
    ''' it back if the user leaves the box blank or non-numeric. It starts at 0.
    ''' </summary>
    Dim TempVal As Double


#End Region
#Region "Constructors"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

    ''' <summary>
    ''' Applies the shared style and the configured colours, then shows a zero price in the current
    ''' culture's currency format.
    ''' </summary>
    Private Sub frmTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SubMain.StyleXP(Me)
        Call SetColourScheme()
        Me.tbxPrice.Text = FormatCurrency(0, 2)

    End Sub
    Private Sub frmTemplate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Reads colour settings from Video_Junky.config in the startup folder and applies them to the
    ''' toolbar and the blend panel. Colours go through ColorTranslator.FromHtml, so each setting
    ''' must be an HTML colour string or a known colour name. Any failure, such as a missing key or
    ''' a bad colour, is passed to AppErrors, and settings already applied before the failure stay
    ''' in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim objCVSSave As clsConfigSettingClass
        Dim objCtrl As Control
        Dim BlendStyle As String
        Try
            objCVSSave = New clsConfigSettingClass 'Setup config settings
            objCVSSave.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Nothing is changed unless this setting reads exactly "TRUE", so a missing or
            ' differently written value leaves the designer colours.
            If objCVSSave.MyGet("EnableColourScheme") = "TRUE" Then
                If objCVSSave.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(objCVSSave.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel1 get the font colour. Controls nested inside
                ' a child container keep their own colour.
                For Each objCtrl In Me.BlendPanel1.Controls
                    objCtrl.ForeColor = ColorTranslator.FromHtml(objCVSSave.MyGet("FontColour"))
                Next

                ' Any BlendDir other than the four names tested below leaves the panel's existing
                ' blend unchanged.
                BlendStyle = objCVSSave.MyGet("BlendDir")
                If BlendStyle = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objCVSSave.MyGet("StartColour")), ColorTranslator.FromHtml(objCVSSave.MyGet("EndColour")))


                ElseIf BlendStyle = ("Vertical") Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objCVSSave.MyGet("StartColour")), ColorTranslator.FromHtml(objCVSSave.MyGet("EndColour")))


                ElseIf BlendStyle = ("ForwardDiagonal") Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objCVSSave.MyGet("StartColour")), ColorTranslator.FromHtml(objCVSSave.MyGet("EndColour")))


                ElseIf BlendStyle = ("BackwardDiagonal") Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objCVSSave.MyGet("StartColour")), ColorTranslator.FromHtml(objCVSSave.MyGet("EndColour")))

                End If
                ' Repaints the form so the new blend and colours show at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Turns a day flag into the text stored in the list view: True becomes "X" and False becomes
    ''' "-". LoadPromotions passes raw database values here, so a null day column fails the Boolean
    ''' conversion and ends up in LoadPromotions' error handler.
    ''' </summary>
    Private Function CheckActive(ByVal Value As Boolean) As String
        'takesin boolean value and changes it to X or -
        If Value Then
            Return "X"
        Else : Return "-"
        End If
    End Function
    ''' <summary>
    ''' Inverse of CheckActive. Only the exact text "X" gives True; "-", empty text or anything else
    ''' gives False.
    ''' </summary>
    Private Function CheckActiveBoolen(ByVal Value As String) As Boolean
        If Value = "X" Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Binds the category combo to every row of VJ_RENTAL_CATEGORIES, showing RENTL_CATEGORY and
    ''' using CATEGORY_ID as the value. This must run before a row is selected, because the
    ''' selection handler sets SelectedValue, which only finds a match once the combo is bound.
    ''' </summary>
    Friend Sub GetCategories()
        Try

            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim ds As DataSet = New DataSet()
            ' Fill opens the shared connection if it is closed and closes it again afterwards; an
            ' already open connection stays open.
            da.Fill(ds)
            Me.cmdRentalCat1.DataSource = ds.Tables(0)
            Me.cmdRentalCat1.DisplayMember = "RENTL_CATEGORY"
            Me.cmdRentalCat1.ValueMember = "CATEGORY_ID"

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString())

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the database. The sub-item layout set here is what every other method
    ''' indexes by: 0 PROMO_ID (the item text), 1 PROMO_NAME, 2 NO_OF_ITEMS, 3 CATEGORY_1, 4
    ''' CATEGORY_2, 5 RENTAL_DAYS, 6 TOTAL_PRICE, 7 APPLY_TO, and 8 to 14 Monday to Sunday.
    ''' </summary>
    Friend Sub LoadPromotions()
        Call SubMain.WaitCursor()
        Try
            Me.lstviewPromoViewer.Items.Clear()
            ' Unbinds the editor, because the old row index no longer refers to a valid item after
            ' the clear.
            LineNo = -1
            Dim strSQL As String = "SELECT * FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'RENTAL PROMOTIONS'"
            Dim da As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            Dim ds As DataSet = New DataSet()

            da.Fill(ds)

            If ds.Tables(0).Rows.Count > 0 Then

                ' Items(X) lines up with table row X only because the list was cleared first and
                ' each row adds exactly one item.
                For X As Integer = 0 To ds.Tables(0).Rows.Count - 1

                    ' PROMO_ID is the key that Save and the single-row delete send back to the
                    ' database.
                    Me.lstviewPromoViewer.Items.Add(ds.Tables(0).Rows(X).Item("PROMO_ID"))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("PROMO_NAME"))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("NO_OF_ITEMS"))
                    ' CATEGORY_1 is held as the id text, which the selection handler converts with
                    ' CLng to select the combo entry.
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("CATEGORY_1"))
                    ' CATEGORY_2 is loaded and later written back unchanged; no editor control
                    ' here alters it.
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("CATEGORY_2"))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("RENTAL_DAYS"))
                    ' The price is stored as currency text. Save turns it back into a number with
                    ' CDbl, which accepts the currency symbol, so "$12.50" becomes 12.5 under a
                    ' dollar culture.
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(FormatCurrency(ds.Tables(0).Rows(X).Item("TOTAL_PRICE"), 2))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(ds.Tables(0).Rows(X).Item("APPLY_TO"))

                    ' The seven day columns become "X" or "-", in Monday to Sunday order at
                    ' sub-items 8 to 14.
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("MON")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("TUE")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("WED")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("THUR")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("FRI")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("SAT")))
                    Me.lstviewPromoViewer.Items(X).SubItems.Add(Me.CheckActive(ds.Tables(0).Rows(X).Item("SUN")))
                Next

            End If


        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Promotions", Me.Name.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Writes every row in the list back to the database, edited or not, one UPDATE per row keyed
    ''' on PROMO_ID. OLE DB binds "?" placeholders by position, so the parameters must be added in
    ''' exactly the order the placeholders appear. The writes are not in a transaction: if one
    ''' UPDATE throws, the rows before it are already saved and the controls below are not disabled.
    ''' </summary>
    Private Sub Save()
        Call SubMain.WaitCursor()
        Try
            Dim Command As String
            Dim Row As Integer

            ' An empty list saves nothing and leaves the save button and editor enabled.
            If Me.lstviewPromoViewer.Items.Count > 0 Then

                Dim VJCmd As OleDb.OleDbCommand
                VJCmd = New OleDb.OleDbCommand
                VJCmd.Connection = VJDBConn
                For X As Integer = 0 To Me.lstviewPromoViewer.Items.Count - 1

                    Command = "UPDATE VJ_RENTAL_PROMOTIONS SET " & _
                        "NO_OF_ITEMS = ? , " & _
                         "CATEGORY_1 = ? , " & _
                          "CATEGORY_2 = ?" & _
                          " ,  RENTAL_DAYS = ? , " & _
                          "TOTAL_PRICE = ? , " & _
                          "APPLY_TO = ?" & _
                           " ,  MON = ?, " & _
                            "TUE = ?, " & _
                             "WED = ? , " & _
                              "THUR = ? , " & _
                               "FRI = ?" & _
                                " ,  SAT = ? , " & _
                                 "SUN = ?" & _
                           "  WHERE PROMO_ID = ?"

                    VJCmd.CommandText = Command
                    ' The command is reused on every pass, so its parameters must be cleared;
                    ' otherwise each row would add fourteen more values to the previous row's.
                    VJCmd.Parameters.Clear()
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).SubItems(2).Text)
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).SubItems(3).Text)
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).SubItems(4).Text)
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).SubItems(5).Text)
                    ' The price's currency text is converted back to a number here. Text that CDbl
                    ' cannot parse throws, which stops the loop at that row.
                    VJCmd.Parameters.AddWithValue("?", CDbl(Me.lstviewPromoViewer.Items(X).SubItems(6).Text))
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).SubItems(7).Text)
                    ' Sub-items 8 to 14 go back to Boolean values for the seven day columns, in
                    ' the same Monday to Sunday order as the SET list.
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(8).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(9).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(10).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(11).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(12).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(13).Text))
                    VJCmd.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(X).SubItems(14).Text))
                    ' PROMO_ID is added last because the WHERE placeholder comes after the
                    ' thirteen SET placeholders.
                    VJCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(X).Text)
                    Row = VJCmd.ExecuteNonQuery()

                Next

                ' These are only reached after every row has been written.
                Me.cmdSave.Enabled = False
                Me.grpPromoEditor.Enabled = False


            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Promotions", Me.Name.ToString())

        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Me.Save()
    End Sub

    ''' <summary>
    ''' Each assignment raises that checkbox's CheckedChanged handler, so when a row is bound all
    ''' seven day sub-items become "X".
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Call SubMain.WaitCursor()
        Try
            Me.chbMon.Checked = True
            Me.chbTue.Checked = True
            Me.chbWed.Checked = True
            Me.chbThur.Checked = True
            Me.chbFri.Checked = True
            Me.chbSat.Checked = True
            Me.chbSun.Checked = True
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Selecting All Days", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Same as select all, but each bound day sub-item becomes "-".
    ''' </summary>
    Private Sub mnuUnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnSelectAll.Click
        Call SubMain.WaitCursor()
        Try
            Me.chbMon.Checked = False
            Me.chbTue.Checked = False
            Me.chbWed.Checked = False
            Me.chbThur.Checked = False
            Me.chbFri.Checked = False
            Me.chbSat.Checked = False
            Me.chbSun.Checked = False
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Un-Selecting All Days", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the promotion of the first selected item after the user confirms. Only Yes proceeds;
    ''' No and Cancel both do nothing. When several items are selected, only the first is deleted.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Call SubMain.WaitCursor()
        Try

            If Me.lstviewPromoViewer.SelectedItems.Count > 0 Then
                Dim intResult As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("Are you sure you want to delete this rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If intResult = System.Windows.Forms.DialogResult.Yes Then
                    Dim strDelete As String
                    strDelete = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID =  ?"
                    Dim VJStudioCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(strDelete, VJDBConn)
                    VJStudioCmd.Parameters.AddWithValue("?", Me.lstviewPromoViewer.SelectedItems(0).Text)
                    Dim n As Short = VJStudioCmd.ExecuteNonQuery
                    ' The list is reloaded only when a row was actually removed; the reload also
                    ' unbinds the editor.
                    If n > 0 Then
                        Me.LoadPromotions()
                    End If

                End If

            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting Promotions", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every promotion named 'RENTAL PROMOTIONS', which is exactly the set LoadPromotions
    ''' shows, then reloads the list if any row went.
    ''' </summary>
    Private Sub mnuDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAll.Click
        Call SubMain.WaitCursor()
        Try

            If Me.lstviewPromoViewer.Items.Count > 0 Then
                Dim intResult As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("Are you sure you want to delete all rental promotions?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If intResult = System.Windows.Forms.DialogResult.Yes Then
                    Dim strDelete As String
                    strDelete = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME =  " & "'RENTAL PROMOTIONS'"
                    Dim VJStudioCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(strDelete, VJDBConn)
                    Dim n As Short = VJStudioCmd.ExecuteNonQuery
                    If n > 0 Then
                        Me.LoadPromotions()
                    End If

                End If

            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting All Promotions", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Reformats numeric price text as currency with two decimals, for example "12.5" becomes
    ''' "$12.50". Non-numeric text is left as it is.
    ''' </summary>
    Private Sub tbxPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxPrice.Validating

        Try
            If IsNumeric(Me.tbxPrice.Text) Then
                Me.tbxPrice.Text = FormatCurrency(Me.tbxPrice.Text, 2)
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Leave runs before Validating, so blank or non-numeric text is first replaced by TempVal and
    ''' then reformatted as currency by the Validating handler.
    ''' </summary>
    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Leave
        Try
            If Me.tbxPrice.Text = "" Or Not IsNumeric(Me.tbxPrice.Text) Then
                ' TempVal is a Double, so it is written back as plain number text, for example
                ' "12.5", before Validating formats it.
                Me.tbxPrice.Text = TempVal
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current price and blanks the box for typing. Worked through for a bound row priced
    ''' "$12.50": Enter stores 12.5 and clears the text, so TextChanged writes "$0.00" into the
    ''' list. If the user then leaves the box empty, Leave restores "12.5" and TextChanged writes
    ''' "$12.50" back into the list.
    ''' </summary>
    Private Sub tbxPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Enter
        Try
            If IsNumeric(Me.tbxPrice.Text) Then
                ' IsNumeric accepts currency text such as "$12.50". When the text is not numeric,
                ' TempVal keeps its previous value.
                TempVal = CDbl(Me.tbxPrice.Text)

            End If
            Me.tbxPrice.Text = ""

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Index of the list item the editor controls are bound to, or -1 when none is. Every change
    ''' handler below writes into this row only when it is 0 or more.
    ''' </summary>
    Dim LineNo As Integer = -1
    ''' <summary>
    ''' Copies the selected row into the editor controls and then binds the editor to that row. When
    ''' the selection becomes empty, nothing runs, so LineNo still points at the previously bound
    ''' row.
    ''' </summary>
    Private Sub lstviewPromoViewer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewPromoViewer.SelectedIndexChanged
        Try

            If Me.lstviewPromoViewer.SelectedItems.Count > 0 Then
                ' Unbinds first, so that the change handlers fired by the assignments below cannot
                ' write the new row's values into the previously bound row.
                LineNo = -1
                ' Only rows named 'RENTAL PROMOTIONS' are handled. Any other name leaves the
                ' editor unbound, with LineNo at -1.
                Select Case Me.lstviewPromoViewer.SelectedItems(0).SubItems(1).Text


                    Case "RENTAL PROMOTIONS"
                        Me.lblTotalPrice.Visible = True
                        Me.tbxPrice.Visible = True
                        Me.lblFor.Visible = True
                        Me.tbxDays.Visible = True
                        Me.lblDays.Visible = True

                        Me.tbxNoOfItems.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(2).Text
                        ' The category id text is converted with CLng and matched against
                        ' CATEGORY_ID. This needs GetCategories to have bound the combo first.
                        Me.cmdRentalCat1.SelectedValue = CLng(Me.lstviewPromoViewer.SelectedItems(0).SubItems(3).Text)

                        Me.tbxDays.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(5).Text
                        Me.tbxPrice.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(6).Text
                        Me.cmbApply_To.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(7).Text

                        Me.chbMon.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(8).Text)
                        Me.chbTue.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(9).Text)
                        Me.chbWed.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(10).Text)
                        Me.chbThur.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(11).Text)
                        Me.chbFri.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(12).Text)
                        Me.chbSat.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(13).Text)
                        Me.chbSun.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(14).Text)
                        ' Binding happens only after all controls hold the new row's values, so
                        ' from now on edits flow into this row.
                        LineNo = Me.lstviewPromoViewer.SelectedItems(0).Index


                End Select

            End If


        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Monday checkbox into sub-item 8 as "X" or "-". The handlers for the other days
    ''' follow the same pattern for sub-items 9 to 14.
    ''' </summary>
    Private Sub chbMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMon.CheckedChanged

        Try
            If Not LineNo < 0 Then

                Me.lstviewPromoViewer.Items(LineNo).SubItems(8).Text = Me.CheckActive(Me.chbMon.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbTue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTue.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(9).Text = Me.CheckActive(Me.chbTue.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbWed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWed.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(10).Text = Me.CheckActive(Me.chbWed.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbThur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbThur.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(11).Text = Me.CheckActive(Me.chbThur.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbFri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFri.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(12).Text = Me.CheckActive(Me.chbFri.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbSat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSat.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(13).Text = Me.CheckActive(Me.chbSat.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    Private Sub chbSun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSun.CheckedChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(14).Text = Me.CheckActive(Me.chbSun.Checked())
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Only numeric text is copied into sub-item 2. Typing "1" and then "a" leaves "1" in the list,
    ''' while the box shows "1a".
    ''' </summary>
    Private Sub tbxNoOfItems_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNoOfItems.TextChanged
        Try
            If Not LineNo < 0 Then
                If IsNumeric(Me.tbxNoOfItems.Text) Then
                    Me.lstviewPromoViewer.Items(LineNo).SubItems(2).Text = Me.tbxNoOfItems.Text
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for rental days in sub-item 5: any non-numeric text is ignored and the last
    ''' numeric value stays in the list.
    ''' </summary>
    Private Sub tbxDays_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxDays.TextChanged
        Try
            If Not LineNo < 0 Then
                If IsNumeric(Me.tbxDays.Text) Then
                    Me.lstviewPromoViewer.Items(LineNo).SubItems(5).Text = Me.tbxDays.Text
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Keeps sub-item 6 in currency form. Numeric text is formatted, for example "7" becomes
    ''' "$7.00"; empty text becomes a zero price; any other text leaves the last value in place.
    ''' </summary>
    Private Sub tbxPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxPrice.TextChanged
        Try
            If Not LineNo < 0 Then
                If IsNumeric(Me.tbxPrice.Text) Then
                    Me.lstviewPromoViewer.Items(LineNo).SubItems(6).Text = FormatCurrency(Me.tbxPrice.Text, 2)
                ElseIf Me.tbxPrice.Text = "" Then
                    Me.lstviewPromoViewer.Items(LineNo).SubItems(6).Text = FormatCurrency(0, 2)
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Copies the apply-to combo's text into sub-item 7, which Save writes to APPLY_TO.
    ''' </summary>
    Private Sub cmbApply_To_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbApply_To.SelectedIndexChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(7).Text = Me.cmbApply_To.Text
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Stores the chosen CATEGORY_ID as text in sub-item 3, which Save sends as CATEGORY_1.
    ''' </summary>
    Private Sub cmdRentalCat1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRentalCat1.SelectedIndexChanged
        Try
            If Not LineNo < 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(3).Text = Me.cmdRentalCat1.SelectedValue
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString())
        End Try
    End Sub

End Class
