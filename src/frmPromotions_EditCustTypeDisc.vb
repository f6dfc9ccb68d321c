''' <summary>
''' Lets the user review, edit and delete the discount promotions stored as VJ_RENTAL_PROMOTIONS
''' rows whose PROMO_NAME is 'CUSTOMER TYPE'. LoadPromotions copies those rows into
''' lstviewPromoViewer, which then acts as the working copy, with each weekday flag shown as "X" or
''' "-". Selecting a row copies its values into the editor controls and stores the row's index in
''' LineNo. While LineNo is non-negative, each editor control's change handler writes its value back
''' into that row. Nothing reaches the database until Save sends one parameterized UPDATE per listed
''' row, but both delete menus change the database at once and rebuild the list, which discards
''' unsaved edits.
''' </summary>
Public Class frmPromotions_EditCustTypeDisc

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "General Declerations"

    ''' <summary>
    ''' Index of the list row that the editor controls currently write to. -1 means no row, so every
    ''' change handler below does nothing. It is reset whenever the list is rebuilt or a new row
    ''' starts loading into the editor.
    ''' </summary>
    Dim LineNo As Integer = -1

#End Region

#Region "Form Level Events"

    ''' <summary>
    ''' Only styling runs here. The customer type list and the promotions list are filled by the
    ''' Friend routines GetTypes and LoadPromotions.
    ''' </summary>
    Private Sub frmPromotions_EditCustTypeDisc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        Call SetColourScheme()
    End Sub

    Private Sub frmPromotions_EditCustTypeDisc_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

#End Region

#Region "Form Level Routines"

    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder and restyles the toolbar and the blend
    ''' panel. Nothing changes unless EnableColourScheme reads exactly "TRUE", so a missing key or
    ''' any other value keeps the designer look.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfigSet As New clsConfigSettingClass
            With objConfigSet
                .DocumentName = Application.StartupPath & "\Video_Junky.config"

                If .MyGet("EnableColourScheme") = "TRUE" Then
                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        Me.CommandBar1.CustomBackground = True
                        Me.CommandBar1.EnableCustomize = True
                        ' ColorTranslator.FromHtml accepts HTML-style values such as "#336699" or
                        ' a named colour. A value it cannot parse throws, which jumps to the Catch
                        ' and skips every later styling step, while settings already applied stay
                        ' in place.
                        Me.CommandBar1.BackColor = ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        Me.CommandBar1.CustomBackground = False
                    End If

                    ' Only the panel's direct children are recoloured. Controls nested inside
                    ' them, such as those in a group box, keep their own ForeColor.
                    For Each frmControl As Control In Me.BlendPanel1.Controls
                        frmControl.ForeColor = ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next

                    Dim BlendDir As String = .MyGet("BlendDir")
                    ' Any BlendDir value other than these four exact strings leaves the current
                    ' blend unchanged.
                    If BlendDir = "Horizontal" Then
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf BlendDir = "Vertical" Then
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf BlendDir = "ForwardDiagonal" Then
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf BlendDir = "BackwardDiagonal" Then
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End If
                    ' Repaints the form so the new blend and colours show at once.
                    Me.Refresh()
                End If
            End With
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a database day flag to the text shown in the list view: True gives "X" and False gives
    ''' "-". CheckActiveBoolen reverses it.
    ''' </summary>
    Private Function CheckActive(ByVal Value As Boolean) As String
        If Value = True Then
            Return "X"
        Else
            Return "-"
        End If
    End Function

    ''' <summary>
    ''' Only the exact text "X" counts as active. "-", an empty string or a lower-case "x" all give
    ''' False, so they are saved as False.
    ''' </summary>
    Private Function CheckActiveBoolen(ByVal Value As String) As Boolean
        If Value = "X" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Binds cmbCustType to the lookup rows of type 'CustType' and shows their ListItem column. The
    ''' data adapter opens and closes the connection itself for Fill.
    ''' </summary>
    Friend Sub GetTypes()
        Try
            Dim strSQL As String = "SELECT * FROM  VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
            Dim Adp As New OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            Dim ds As New DataSet
            Adp.Fill(ds)
            Me.cmbCustType.DataSource = ds.Tables(0)
            Me.cmbCustType.DisplayMember = "ListItem"
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Populator Routines"

    ''' <summary>
    ''' Rebuilds the list view from the database, one row per customer type promotion. Columns are
    ''' PROMO_ID as the item text, then PROMO_NAME, CustType, Discount, MON to SUN and APPLY_TO at
    ''' sub item indexes 1 to 11. Save and the editor handlers rely on these index positions.
    ''' </summary>
    Friend Sub LoadPromotions()
        Call SubMain.WaitCursor()
        Try
            Me.lstviewPromoViewer.Items.Clear()
            ' Old indexes would point at rows that no longer exist, so editing is switched off
            ' until a row is selected again.
            Me.LineNo = -1

            Dim strSQL As String = "SELECT * FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'CUSTOMER TYPE'"
            Dim OleAdp As New OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            Dim Ds As New DataSet
            OleAdp.Fill(Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                    ' The list was cleared first, so the item just added has index i, and the
                    ' Items(i) calls below fill that same row.
                    Me.lstviewPromoViewer.Items.Add(Ds.Tables(0).Rows(i).Item("PROMO_ID"))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(Ds.Tables(0).Rows(i).Item("PROMO_NAME"))
                    ' Only CustType and APPLY_TO go through SubMain.NullHelper. CBool on a DBNull
                    ' day value throws, which ends the loop at that row and leaves the earlier
                    ' rows listed.
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(SubMain.NullHelper(Ds.Tables(0).Rows(i).Item("CustType")))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(Ds.Tables(0).Rows(i).Item("Discount"))
                    ' Day flags fill sub items 4 to 10, Monday to Sunday, as "X" or "-".
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("MON"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("TUE"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("WED"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("THUR"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("FRI"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("SAT"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(CheckActive(CBool(Ds.Tables(0).Rows(i).Item("SUN"))))
                    Me.lstviewPromoViewer.Items(i).SubItems.Add(SubMain.NullHelper(Ds.Tables(0).Rows(i).Item("APPLY_TO")))
                Next i
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Saved Promotions", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every listed row back to the database by PROMO_ID, whether or not it was edited.
    ''' Because OleDbCommand.ExecuteNonQuery needs an open connection, VJDBConn must already be open
    ''' here.
    ''' </summary>
    Private Sub Save()
        Call SubMain.WaitCursor()
        Try
            Dim Record, RecordsAffected As Integer
            Dim Command As String

            ' With an empty list nothing is sent, and the Save button and editor stay enabled.
            If Me.lstviewPromoViewer.Items.Count > 0 Then

                Dim OleCMD As New System.Data.OleDb.OleDbCommand

                OleCMD.Connection = VJDBConn

                For Record = 0 To Me.lstviewPromoViewer.Items.Count - 1
                    Dim StrArr1(4) As String

                    StrArr1(0) = "UPDATE VJ_RENTAL_PROMOTIONS SET CustType = ? , Discount = ?, " & _
                    " MON = ?, TUE = ?, WED = ? , THUR = ? , FRI = ?"

                    StrArr1(1) = " ,  SAT = ? , SUN = ? , APPLY_TO = ?"

                    ' Placeholders are positional. The parameters below must be added in the same
                    ' order: CustType, Discount, MON to SUN, APPLY_TO, then PROMO_ID last.
                    Command = StrArr1(0) & StrArr1(1) & "  WHERE PROMO_ID = ?"

                    OleCMD.CommandText = Command
                    ' The single command object is reused for every row. Without Clear, each row's
                    ' values would be appended after the previous row's, and the positional
                    ' placeholders would bind the wrong values.
                    OleCMD.Parameters.Clear()
                    OleCMD.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(Record).SubItems(2).Text)
                    ' CDbl throws on non-numeric text. That stops the loop in the Catch, and rows
                    ' already updated stay written, because no transaction wraps the loop.
                    OleCMD.Parameters.AddWithValue("?", CDbl(Me.lstviewPromoViewer.Items(Record).SubItems(3).Text))
                    ' Sub items 4 to 10 become Boolean parameters for MON to SUN, so only "X"
                    ' saves as True.
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(4).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(5).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(6).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(7).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(8).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(9).Text))
                    OleCMD.Parameters.AddWithValue("?", CheckActiveBoolen(Me.lstviewPromoViewer.Items(Record).SubItems(10).Text))
                    OleCMD.Parameters.AddWithValue("?", Me.lstviewPromoViewer.Items(Record).SubItems(11).Text)
                    ' PROMO_ID comes from the item text and is added last to match the WHERE
                    ' placeholder.
                    OleCMD.Parameters.AddWithValue("?", CInt(Me.lstviewPromoViewer.Items(Record).Text))
                    RecordsAffected = OleCMD.ExecuteNonQuery
                Next Record

                ' Editing is locked only after every row has been sent. An exception skips these
                ' lines, leaving both controls enabled.
                Me.cmdSave.Enabled = False
                Me.grpPromoEditor.Enabled = False

            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Promotions", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Button & Menu Events"

    ''' <summary>
    ''' Closes without calling Save, so list edits that were not saved are lost.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Each checkbox that actually changes fires its CheckedChanged handler. With row 2 selected
    ''' (LineNo = 2), all of that row's day columns become "X" in the list, but the database is not
    ''' touched.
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
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Selecting All Days", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of Select All. Each changed checkbox writes "-" into the selected row through its
    ''' handler.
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
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Un-Selecting Active Days", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one promotion straight from the database. Only SelectedItems(0) is removed, so when
    ''' several rows are selected the others remain. Answering No or Cancel does nothing.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Call SubMain.WaitCursor()
        Try
            If Me.lstviewPromoViewer.SelectedItems.Count > 0 Then
                Dim response As DialogResult = MessageBox.Show("Are you sure you want to delete this rental promotion(s)?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If response = DialogResult.Yes Then
                    Dim strSQL As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID =  ?"
                    Dim CMD As New OleDb.OleDbCommand(strSQL, VJDBConn)
                    CMD.Parameters.AddWithValue("?", CInt(Me.lstviewPromoViewer.SelectedItems(0).Text))
                    Dim RecordsAffected As Short = CMD.ExecuteNonQuery
                    ' The list is rebuilt only when a row was actually removed. Rebuilding reloads
                    ' every row from the database, which discards unsaved edits in other rows and
                    ' resets LineNo.
                    If RecordsAffected > 0 Then
                        Call LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting Promotion", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Requires at least one listed row before asking, then deletes every customer type promotion
    ''' in the database.
    ''' </summary>
    Private Sub mnuDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAll.Click
        Call SubMain.WaitCursor()
        Try
            If Me.lstviewPromoViewer.Items.Count > 0 Then
                Dim response As DialogResult = MessageBox.Show("Are you sure you want to delete all rental promotion(s)?", "Video Junky: Deleting rental promotions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If response = DialogResult.Yes Then
                    ' Rows are matched by PROMO_NAME, not by what the list shows, so rows that
                    ' failed to load are deleted too.
                    Dim strSQL As String = "DELETE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME =  'CUSTOMER TYPE'"
                    Dim CMD As New OleDb.OleDbCommand(strSQL, VJDBConn)
                    Dim RecordsAffected As Short = CMD.ExecuteNonQuery
                    If RecordsAffected > 0 Then
                        Call LoadPromotions()
                    End If
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting All Promotions", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Promotion Viewer Events"

    ''' <summary>
    ''' Loads the selected row into the editor controls. When the selection is cleared, Count is 0
    ''' and LineNo keeps its old value, so later editor changes still go to the last selected row.
    ''' </summary>
    Private Sub lstviewPromoViewer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewPromoViewer.SelectedIndexChanged
        Try
            If Me.lstviewPromoViewer.SelectedItems.Count > 0 Then
                ' Setting the controls below fires their change handlers. With LineNo at -1 those
                ' handlers skip, so they cannot write half-loaded values into the previously
                ' selected row.
                Me.LineNo = -1
                Dim PromoName As String = Me.lstviewPromoViewer.SelectedItems(0).SubItems(1).Text
                Select Case PromoName
                    ' Every row loaded by LoadPromotions has this name. Any other name leaves the
                    ' editor unchanged and LineNo at -1.
                    Case "CUSTOMER TYPE"
                        Me.cmbCustType.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(2).Text
                        Me.tbxDisc.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(3).Text
                        Me.chbMon.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(4).Text)
                        Me.chbTue.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(5).Text)
                        Me.chbWed.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(6).Text)
                        Me.chbThur.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(7).Text)
                        Me.chbFri.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(8).Text)
                        Me.chbSat.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(9).Text)
                        Me.chbSun.Checked = CheckActiveBoolen(Me.lstviewPromoViewer.SelectedItems(0).SubItems(10).Text)
                        Me.cmbApply_To.Text = Me.lstviewPromoViewer.SelectedItems(0).SubItems(11).Text

                        ' Editing is switched on only after all controls hold this row's values.
                        Me.LineNo = Me.lstviewPromoViewer.SelectedItems(0).Index

                End Select
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the Monday checkbox into sub item 4 of the row being edited. The handlers for the
    ''' other days do the same for sub items 5 to 10.
    ''' </summary>
    Private Sub chbMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMon.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(4).Text = CheckActive(Me.chbMon.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tuesday goes to sub item 5, and only while a row is being edited.
    ''' </summary>
    Private Sub chbTue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTue.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(5).Text = CheckActive(Me.chbTue.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Wednesday goes to sub item 6.
    ''' </summary>
    Private Sub chbWed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWed.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(6).Text = CheckActive(Me.chbWed.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Thursday goes to sub item 7.
    ''' </summary>
    Private Sub chbThur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbThur.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(7).Text = CheckActive(Me.chbThur.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Friday goes to sub item 8.
    ''' </summary>
    Private Sub chbFri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFri.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(8).Text = CheckActive(Me.chbFri.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saturday goes to sub item 9.
    ''' </summary>
    Private Sub chbSat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSat.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(9).Text = CheckActive(Me.chbSat.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sunday goes to sub item 10, the last day column that Save reads.
    ''' </summary>
    Private Sub chbSun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSun.CheckedChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(10).Text = CheckActive(Me.chbSun.Checked)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the combo's display text, the ListItem value, into the CustType column (sub item 2).
    ''' Save sends that text as-is.
    ''' </summary>
    Private Sub cmbCustType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustType.SelectedIndexChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(2).Text = Me.cmbCustType.Text
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the discount into sub item 3 only when it is numeric and in range. Otherwise the row
    ''' keeps its last valid value while the box still shows the typed text.
    ''' </summary>
    Private Sub tbxDisc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxDisc.TextChanged
        Try
            If Me.LineNo >= 0 Then
                If IsNumeric(Me.tbxDisc.Text) Then
                    ' The And operator evaluates both checks. For example, "12.5" passes and is
                    ' written, "-3" fails the first check, "150" fails the second, and "abc" never
                    ' reaches this line because IsNumeric is False.
                    If CDbl(Me.tbxDisc.Text) >= 0 And CInt(Me.tbxDisc.Text) <= 100 Then
                        Me.lstviewPromoViewer.Items(LineNo).SubItems(3).Text = Me.tbxDisc.Text
                    End If
                End If
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen APPLY_TO text into sub item 11, which Save sends unchanged.
    ''' </summary>
    Private Sub cmbApply_To_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbApply_To.SelectedIndexChanged
        Try
            If Me.LineNo >= 0 Then
                Me.lstviewPromoViewer.Items(LineNo).SubItems(11).Text = Me.cmbApply_To.Text
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Promotion Values", Me.Name.ToString)
        End Try
    End Sub

#End Region

End Class
