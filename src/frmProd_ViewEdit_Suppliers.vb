' Lets the user view, edit and delete product suppliers held in VJ_PROD_SUPPLIERS, using the
' shared OleDb connection VJDBConn. On load it applies the colour scheme from the config file and
' binds the supplier combo box. Choosing a supplier runs a parameterised query that copies its
' phone, contact, comments and address into text boxes. Save writes those boxes back for the
' selected SUPPL_ID. Delete first counts linked rows in VJ_PRODUCTS, refuses if any exist, and
' otherwise removes the supplier and rebinds the combo. Each routine reports exceptions through
' AppErrors instead of rethrowing them.
Partial Public Class frmProd_ViewEdit_Suppliers

#Region " Form Load "
    Private Sub frmProd_ViewEdit_Suppliers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Style the form
        SubMain.StyleXP(Me)
        SetColourScheme()
        ' Binding the combo can raise SelectedIndexChanged, which loads the first supplier's
        ' details without a click.
        GetSuppliers()
    End Sub
#End Region

#Region " Form Closing "
    Private Sub frmProd_ViewEdit_Suppliers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
#End Region

#Region " Set Colour Scheme "
    ''' <summary>
    ''' Settings are read from Video_Junky.config in the startup folder. Flags must equal "TRUE"
    ''' exactly, so "True" or "true" leaves the scheme off.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim clsColour As New clsConfigSettingClass
            clsColour.DocumentName = Application.StartupPath & "\Video_Junky.config"
            'Enable colour scheme if selected
            If clsColour.MyGet("EnableColourScheme") = "TRUE" Then
                'Customise Toolbar
                If clsColour.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml parses HTML colour text such as "#FF0000". Invalid
                    ' text throws into the Catch, and any settings applied before that point stay
                    ' in effect.
                    CommandBar1.BackColor = ColorTranslator.FromHtml(clsColour.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                'Set Background & Form Colours
                For Each ctl As Control In BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(clsColour.MyGet("FontColour"))
                Next
                ' A BlendDir value matching none of the four names leaves the panel's current
                ' blend unchanged.
                Dim strBlendDir As String = clsColour.MyGet("BlendDir")
                If strBlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(clsColour.MyGet("StartColour")), ColorTranslator.FromHtml(clsColour.MyGet("EndColour")))
                ElseIf strBlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(clsColour.MyGet("StartColour")), ColorTranslator.FromHtml(clsColour.MyGet("EndColour")))
                ElseIf strBlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(clsColour.MyGet("StartColour")), ColorTranslator.FromHtml(clsColour.MyGet("EndColour")))
                ElseIf strBlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(clsColour.MyGet("StartColour")), ColorTranslator.FromHtml(clsColour.MyGet("EndColour")))
                End If
                ' Repaints at once so the new blend and font colours show without waiting for
                ' another paint.
                Me.Refresh()
            End If
        Catch e As Exception
            AppErrors(e.Message, e.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region " Get Suppliers "
    Friend Sub GetSuppliers()
        Try
            ' DataAdapter.Fill opens and closes VJDBConn itself if it is closed, so this query
            ' works either way.
            Dim DA As New OleDb.OleDbDataAdapter("Select NAME, SUPPL_ID From VJ_PROD_SUPPLIERS", VJDBConn)
            Dim DS As New DataSet
            DA.Fill(DS)
            ' DataSource is assigned before ValueMember. Any event raised during binding therefore
            ' still sees an empty ValueMember on the first load, which the guard in
            ' cmbSuppName_SelectedIndexChanged relies on.
            cmbSuppName.DataSource = DS.Tables(0)
            cmbSuppName.DisplayMember = "NAME"
            cmbSuppName.ValueMember = "SUPPL_ID"
        Catch e As Exception
            AppErrors(e.Message, e.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region " Load Supplier Details "
    Private Sub LoadSupplierDetails()
        WaitCursor()
        Try
            Dim strSQL As String = "SELECT * FROM VJ_PROD_SUPPLIERS WHERE SUPPL_ID = ?"
            Dim DA As New OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            ' OleDb binds the ? placeholders by position, so the "@SUPPL_ID" name is only a label.
            DA.SelectCommand.Parameters.AddWithValue("@SUPPL_ID", cmbSuppName.SelectedValue)
            Dim DS As New DataSet
            DA.Fill(DS)
            ' If no row matches, the text boxes keep whatever the previously selected supplier
            ' showed.
            If DS.Tables(0).Rows.Count > 0 Then
                tbxPhone.Text = NullHelper(DS.Tables(0).Rows(0).Item("PHONE"))
                tbxContactPsn.Text = NullHelper(DS.Tables(0).Rows(0).Item("CONTACT_PSN"))
                tbxComments.Text = NullHelper(DS.Tables(0).Rows(0).Item("COMMENTS"))
                tbxAddress.Text = NullHelper(DS.Tables(0).Rows(0).Item("ADDRESS"))
            End If
        Catch e As Exception
            AppErrors(e.Message, e.Source.ToString, "Loading Plan Details", Me.Name.ToString)
        Finally
            ' The Finally restores the cursor whether the query succeeds or fails.
            RestoreCursor()
        End Try
    End Sub
#End Region

#Region " Save "
    Private Sub Save()
        WaitCursor()
        Try
            ' Disabling Save blocks a second click while the update runs. The Finally re-enables
            ' it even after an error.
            cmdSave.Enabled = False
            ' LAST_UPD_DTE is put into the SQL text as a literal formatted dd/MM/yy HH:mm rather
            ' than passed as a parameter. That leaves six ? placeholders, in the order PHONE,
            ' ADDRESS, CONTACT_PSN, COMMENTS, LAST_UPD_PSN, SUPPL_ID.
            Dim strSQL As String = "UPDATE VJ_PROD_SUPPLIERS SET " & _
                               "PHONE = ? , " & _
                               "ADDRESS = ?, " & _
                               " CONTACT_PSN = ? , " & _
                               "COMMENTS = ? , " & _
                               "LAST_UPD_DTE = '" & Format(Now, "dd/MM/yy HH:mm") & "', " & _
                               " LAST_UPD_PSN = ?  " & _
                               "WHERE SUPPL_ID = ?"

            Dim Cmd As New OleDb.OleDbCommand(strSQL, VJDBConn)
            ' These AddWithValue calls must stay in the same order as the placeholders, because
            ' OleDb matches parameters by position, not by name.
            Cmd.Parameters.AddWithValue("@PHONE", tbxPhone.Text)
            Cmd.Parameters.AddWithValue("@ADDRESS", tbxAddress.Text)
            Cmd.Parameters.AddWithValue("@CONTACT_PSN", tbxContactPsn.Text)
            Cmd.Parameters.AddWithValue("@COMMENTS", tbxComments.Text)
            ' Appending "" turns the converted CurrUser into a plain String value for the
            ' parameter.
            Cmd.Parameters.AddWithValue("@LAST_UPD_PSN", CStr(CurrUser) & "")
            Cmd.Parameters.AddWithValue("@SUPPL_ID", cmbSuppName.SelectedValue)
            ' Unlike ExecuteScalar and Fill, ExecuteNonQuery needs VJDBConn to be open already.
            Dim intRecordsSaved As Int16 = Cmd.ExecuteNonQuery
        Catch e As Exception
            AppErrors(e.Message, e.Source.ToString, "Saving Supplier Info", Me.Name.ToString)
        Finally
            RestoreCursor()
            cmdSave.Enabled = True
        End Try
    End Sub
#End Region

#Region " Delete Supplier "
    Private Sub DeleteSupplier()
        WaitCursor()
        Try
            cmdSave.Enabled = False
            Dim iResponse As DialogResult
            iResponse = MessageBox.Show("Are you sure you want to delete this supplier?", "Video Junky: Deleting Supplier", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Only Yes continues. No and Cancel both fall through and do nothing.
            If iResponse = Windows.Forms.DialogResult.Yes Then
                'Does this supplier have products linked to it
                Dim CmdCount As New OleDb.OleDbCommand("SELECT Count(SUPPL_ID) FROM VJ_PRODUCTS WHERE SUPPL_ID = ?", VJDBConn)
                CmdCount.Parameters.AddWithValue("@SUPPL_ID", cmbSuppName.SelectedValue)
                ' ExecuteScalar returns an Object, which is converted implicitly to Integer here.
                ' For example, a supplier with 3 products yields 3 and the delete is refused.
                Dim intNoProd As Integer = CmdCount.ExecuteScalar
                If intNoProd > 0 Then
                    MessageBox.Show("You cannot delete this supplier because there are still products from this supplier", "Video Junky: Deleting Supplier", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Sub inside the Try still runs the Finally, so the cursor and Save
                    ' button are restored.
                    Exit Sub
                Else
                    'Delete Supplier
                    Dim strSQL As String = "Delete From VJ_PROD_SUPPLIERS Where SUPPL_ID = ?"
                    Dim Cmd As New OleDb.OleDbCommand(strSQL, VJDBConn)
                    Cmd.Parameters.AddWithValue("@SUPPL_ID", cmbSuppName.SelectedValue)
                    Dim intRecordsSaved As Int16 = Cmd.ExecuteNonQuery
                    If intRecordsSaved > 0 Then
                        MessageBox.Show("The Supplier has been deleted.", "Video Junky: Supplier Deleted", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Rebinding drops the deleted supplier from the combo. The new selection
                        ' can in turn reload details through SelectedIndexChanged.
                        Call GetSuppliers()
                    End If
                End If
            End If
        Catch e As Exception
            AppErrors(e.Message, e.Source.ToString, "Saving Supplier Info", Me.Name.ToString)
        Finally
            RestoreCursor()
            cmdSave.Enabled = True
        End Try
    End Sub
#End Region

#Region " Buttons "

    Private Sub cmbSuppName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSuppName.SelectedIndexChanged
        Try
            ' The check skips the query while ValueMember is still empty during the first binding,
            ' when SelectedValue would not yet hold a SUPPL_ID.
            If Not cmbSuppName.ValueMember = "" Then LoadSupplierDetails()
        Catch e1 As Exception
            AppErrors(e1.Message, e1.Source.ToString, "Selecting a plan", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    Private Sub cmdDeleteSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteSupplier.Click
        Call DeleteSupplier()
    End Sub

#End Region

End Class
