' Lets the user maintain the list of customer types stored as 'CustType' rows in VJ_LIST_LOOKUPS.
' On load the form applies the colour scheme from the config file and fills the list view from the
' database. Add and Delete change only the on-screen list. Save then replaces every stored
' 'CustType' row with the list contents inside one transaction, so nothing reaches the database
' until Save runs.
Imports System.Data.OleDb

Public Class frmCustomers_CustomerTypes

    ''' <summary>
    ''' The colour scheme is applied before the data is loaded, and loading runs only once per form
    ''' instance.
    ''' </summary>
    Private Sub frmCustomers_CustomerTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadRentalTypes()
    End Sub

    Private Sub frmCustomers_CustomerTypes_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reapplying the scheme on every activation picks up config changes made while the form was
    ''' behind another window.
    ''' </summary>
    Private Sub frmCustomers_CustomerTypes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        SetColourScheme()
    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config afresh on each call, so the current file contents always win. Any
    ''' failure is passed to AppErrors rather than thrown.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfigObject As New clsConfigSettingClass
            objConfigObject.DocumentName = Application.StartupPath + "\Video_Junky.config"
            ' The test is an exact string compare, so a value such as "True" leaves the form
            ' unstyled.
            If objConfigObject.MyGet("EnableColourScheme") = "TRUE" Then
                'Check customer toolbar
                If objConfigObject.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfigObject.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                'End Toolbar Customization
                'Loop through panel and set component colours
                Dim myCtrl As Control
                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' keep their own colours.
                For Each myCtrl In BlendPanel1.Controls
                    myCtrl.ForeColor = ColorTranslator.FromHtml(objConfigObject.MyGet("FontColour"))
                Next
                'End Panel Control Loop
                'check for blend colours
                Dim BlendDir As String = objConfigObject.MyGet("BlendDir")
                ' A BlendDir that matches none of the four names leaves the existing blend
                ' unchanged.
                If BlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfigObject.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigObject.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfigObject.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigObject.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfigObject.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigObject.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfigObject.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigObject.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this loads customer types: each row's ListItem becomes one list view item,
    ''' in the order the query returns them.
    ''' </summary>
    Private Sub LoadRentalTypes()
        Call WaitCursor()
        Try
            Dim strSQL As String
            strSQL = "SELECT * FROM VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
            Dim RentalTypeAdp As OleDbDataAdapter
            RentalTypeAdp = New OleDbDataAdapter(strSQL, VJDBConn)
            Dim RentalTypeDs As New DataSet
            RentalTypeAdp.Fill(RentalTypeDs)
            ' When the query returns no rows, the list is not cleared, so whatever it already held
            ' stays.
            If RentalTypeDs.Tables(0).Rows.Count > 0 Then
                lstviewCustTypes.Items.Clear()
                Dim i As Integer
                For i = 0 To RentalTypeDs.Tables(0).Rows.Count - 1
                    lstviewCustTypes.Items.Add(RentalTypeDs.Tables(0).Rows(i).Item("ListItem"))
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes and reinserts inside a single transaction, so either the whole list is stored or, on
    ''' error, the old rows remain.
    ''' </summary>
    Private Sub Save()
        Call WaitCursor()
        Dim Trans As OleDbTransaction = Nothing
        Try
            ' An empty list skips the whole save, so stored rows are never deleted by saving an
            ' empty list.
            If lstviewCustTypes.Items.Count > 0 Then
                Dim i As Integer
                Dim strSQL As String
                strSQL = "DELETE FROM VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
                ' Once a transaction is open, every command on VJDBConn must carry it, which is
                ' why each command below sets Transaction.
                Trans = VJDBConn.BeginTransaction()
                Dim DelCmd As New OleDbCommand(strSQL, VJDBConn)
                DelCmd.Transaction = Trans
                Dim RecsAffectedD As Short
                RecsAffectedD = DelCmd.ExecuteNonQuery
                'Now Insert a record
                For i = 0 To lstviewCustTypes.Items.Count - 1
                    ' OleDb binds "?" by position, so the parameter name added below has no effect
                    ' on matching.
                    strSQL = "INSERT INTO VJ_LIST_LOOKUPS (Type, ListItem) VALUES ('CustType', ?)"
                    Dim cmd As New OleDbCommand(strSQL, VJDBConn)
                    cmd.Transaction = Trans
                    cmd.Parameters.AddWithValue("@ListItem", lstviewCustTypes.Items(i).Text)
                    Dim RecsAffectedI As Short
                    RecsAffectedI = cmd.ExecuteNonQuery
                Next
                Trans.Commit()
                ' Clearing Trans after the commit keeps the Catch block from trying to roll back a
                ' transaction that is already committed.
                Trans = Nothing
                ' After a successful save, editing is locked until the form is reopened.
                cmdDelete.Enabled = False
                cmdSave.Enabled = False
                lstviewCustTypes.Enabled = False
                lstviewCustTypes.Enabled = False
            End If
        Catch ex As Exception
            ' Trans is still Nothing if the failure came before BeginTransaction, so nothing is
            ' rolled back in that case.
            If Trans IsNot Nothing Then Trans.Rollback()
            AppErrors(ex.Message, ex.Source.ToString, "Saving Rental Types", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        Call WaitCursor()
        Try
            'confirm its not already in there....
            Dim intExistingCount As Integer
            For intExistingCount = 0 To lstviewCustTypes.Items.Count - 1
                ' The comparison is exact and case-sensitive, so "Gold" and "gold" both get added.
                ' A duplicate clears the textbox and leaves the sub before the focus is set.
                If lstviewCustTypes.Items(intExistingCount).Text = tbxCustType.Text Then
                    MessageBox.Show("This item is already added!", "Video Junky: Adding Rental Type", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tbxCustType.Text = ""
                    Exit Sub
                End If
            Next
            ' Blank text is ignored silently, with no message.
            If tbxCustType.Text <> "" Then
                lstviewCustTypes.Items.Add(tbxCustType.Text)
                tbxCustType.Text = ""
            End If
            tbxCustType.Focus()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Customer Types", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Removal affects only the list view; the database keeps the item until Save rewrites the
    ''' rows.
    ''' </summary>
    Private Sub cmdDelete_Click() Handles cmdDelete.Click
        Call WaitCursor()
        Try
            If lstviewCustTypes.SelectedItems.Count = 0 Then
                MessageBox.Show("Please select an item to remove", "Video Junky: Removing customer type")
                Exit Sub
            End If

            Dim resultdel As DialogResult
            resultdel = MessageBox.Show("Are you sure you want to remove this item?", "Video Junky: Removing Rental Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' DialogResult.Yes and vbYes share the same value, so this compare works across the
            ' two enums.
            If resultdel = vbYes Then
                Dim intCount As Integer
                For intCount = 0 To lstviewCustTypes.SelectedItems.Count - 1
                    lstviewCustTypes.SelectedItems.Item(intCount).Remove()
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Deleting Rental Types", Me.Name.ToString)
        End Try
    End Sub

End Class
