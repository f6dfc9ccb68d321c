' Lists the products in VJ_PRODUCTS that have no STATUS in a list view. It then either hands the
' first selected product to an edit, stock-adjust or stock-receive form, or deletes every selected
' product. Another form sets OperationType, and OK reads it to decide which form to open.
' LoadProducts fills the list from the shared connection VJDBConn, and DeleteItems and Refresh run
' it again; Load only applies styling, so the list stays empty until LoadProducts is called. Each
' routine sends its exceptions to AppErrors instead of throwing them.
Imports System.Data.OleDb
Public Class frmProd_ProductList

    ''' <summary>
    ''' Must exactly match one of the Case labels in OK ("Edit Product", "Adjust Stock" or "Receive
    ''' Stock"); an empty or unmatched value makes OK open nothing and leaves this form open.
    ''' </summary>
    Friend OperationType As String

    Private Sub frmProd_ProductList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmProd_ProductList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads the settings from Video_Junky.config in the startup folder and applies them only when
    ''' EnableColourScheme is exactly "TRUE". A colour string that FromHtml cannot parse throws,
    ''' goes to AppErrors, and leaves any settings already applied in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objCnfgSet As New clsConfigSettingClass
            Dim ctltemp As Control
            objCnfgSet.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If objCnfgSet.MyGet("EnableColourScheme") = "TRUE" Then
                If objCnfgSet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(objCnfgSet.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Only the panel's direct child controls get the font colour; controls nested
                ' inside them keep theirs.
                For Each ctltemp In BlendPanel1.Controls
                    ctltemp.ForeColor = ColorTranslator.FromHtml(objCnfgSet.MyGet("FontColour"))
                Next

                Dim BlendDirection As String
                BlendDirection = objCnfgSet.MyGet("BlendDir")
                ' A BlendDir value other than these four names leaves the panel's current blend
                ' unchanged.
                If BlendDirection = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objCnfgSet.MyGet("StartColour")), ColorTranslator.FromHtml(objCnfgSet.MyGet("EndColour")))
                ElseIf BlendDirection = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objCnfgSet.MyGet("StartColour")), ColorTranslator.FromHtml(objCnfgSet.MyGet("EndColour")))
                ElseIf BlendDirection = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objCnfgSet.MyGet("StartColour")), ColorTranslator.FromHtml(objCnfgSet.MyGet("EndColour")))
                ElseIf BlendDirection = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objCnfgSet.MyGet("StartColour")), ColorTranslator.FromHtml(objCnfgSet.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ERROR_STACK As Exception
            AppErrors(ERROR_STACK.Message, ERROR_STACK.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub LoadProducts()
        WaitCursor()
        Try
            ' Clearing first keeps item index i in step with row i below; without it, Items(i)
            ' would refer to older entries.
            Me.lstviewProducts.Items.Clear()
            Dim strSelect As String
            Dim objAdapter As OleDbDataAdapter
            Dim objDs As DataSet
            Dim i As Integer

            'Get records from the database
            strSelect = "SELECT * FROM VJ_PRODUCTS" & " WHERE STATUS Is Null" & " ORDER BY PROD_REF DESC"
            ' Fill opens and closes VJDBConn itself if it is closed, so this routine does not need
            ' the connection to be open.
            objAdapter = New OleDb.OleDbDataAdapter(strSelect, VJDBConn)
            objDs = New DataSet
            objAdapter.Fill(objDs)
            If objDs.Tables(0).Rows.Count > 0 Then
                'fill list view
                For i = 0 To objDs.Tables(0).Rows.Count - 1
                    With Me.lstviewProducts
                        ' The item text is PROD_ID, which OK and DeleteItems later read back as
                        ' the product key.
                        .Items.Add(objDs.Tables(0).Rows(i).Item("PROD_ID"))
                        .Items(i).SubItems.Add(NullHelper(objDs.Tables(0).Rows(i).Item("PROD_NAME")))
                        .Items(i).SubItems.Add(NullHelper(objDs.Tables(0).Rows(i).Item("PROD_REF")))
                        .Items(i).SubItems.Add(NullHelper(objDs.Tables(0).Rows(i).Item("PROD_TYPE")))
                        .Items(i).SubItems.Add(NullHelper(objDs.Tables(0).Rows(i).Item("CURRENT_STOCK")))
                        .Items(i).SubItems.Add(NullHelper(objDs.Tables(0).Rows(i).Item("REORDER_LEVEL")))
                        ' A null price gives an empty cell, because FormatCurrency would fail on
                        ' DBNull; otherwise a value such as 3.5 appears with two decimals in the
                        ' current culture's currency format.
                        If IsDBNull(objDs.Tables(0).Rows(i).Item("SELLING_PRICE")) Then
                            .Items(i).SubItems.Add("")
                        Else
                            .Items(i).SubItems.Add(FormatCurrency(objDs.Tables(0).Rows(i).Item("SELLING_PRICE"), 2))
                        End If
                    End With
                Next
            Else
                ' A placeholder row with image 1 and the message in the second column; its text is
                ' a single space, so OK or Delete with it selected passes " " as the product ID.
                Me.lstviewProducts.Items.Add(" ")
                Me.lstviewProducts.Items(0).ImageIndex = 1
                Me.lstviewProducts.Items(0).SubItems.Add("No Products Found!")
            End If
        Catch ERROR_STACK As Exception
            AppErrors(ERROR_STACK.Message, ERROR_STACK.Source.ToString, "Loading Products", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses only the first selected item, even when several are selected. The chosen form becomes
    ''' an MDI child of MainForm, gets the product's details, and is shown before this list closes.
    ''' </summary>
    Private Sub OK()
        WaitCursor()
        Try
            If Me.lstviewProducts.SelectedItems.Count = 0 Then
                BallonError("Video Junky: Products", "Please select an item", Me.lstviewProducts)
                Exit Sub
            End If
            If OperationType <> "" Then
                Select Case OperationType.ToString
                    Case "Edit Product"
                        Dim FrmProduct As New frmProd_ViewEdit_Products()
                        With FrmProduct
                            .MdiParent = MainForm
                            ' These lookups run before GetProductDetails, so the edit form's lists
                            ' are filled before the product is loaded into them.
                            .LoadProductTypes()
                            .GetSuppliers()
                            .Prod_ID = Me.lstviewProducts.SelectedItems(0).Text
                            .GetProductDetails(Me.lstviewProducts.SelectedItems(0).Text)
                            .Show()
                            Me.Close()
                        End With
                    Case "Adjust Stock"
                        Dim FrmProduct As New frmProd_AdjustStock()
                        With FrmProduct
                            .MdiParent = MainForm
                            .Prod_ID = Me.lstviewProducts.SelectedItems(0).Text
                            .GetProductDetails(Me.lstviewProducts.SelectedItems(0).Text)
                            .Show()
                            Me.Close()
                        End With
                    Case "Receive Stock"
                        Dim FrmProduct As New frmProd_ReceiveStock()
                        With FrmProduct
                            .MdiParent = MainForm
                            .Prod_ID = Me.lstviewProducts.SelectedItems(0).Text
                            .GetProductDetails(Me.lstviewProducts.SelectedItems(0).Text)
                            .Show()
                            Me.Close()
                        End With
                End Select
            End If

        Catch ERROR_STACK As Exception
            AppErrors(ERROR_STACK.Message, ERROR_STACK.Source.ToString, "Loading next operation", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected product after the user confirms; No and Cancel both leave the data
    ''' untouched.
    ''' </summary>
    Private Sub DeleteItems()
        WaitCursor()
        Try
            If Me.lstviewProducts.SelectedItems.Count > 0 Then
                Dim DR As DialogResult
                DR = MessageBox.Show("Are you sure you want to delete this item(s)?", "Video Junky", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If DR = DialogResult.Yes Then
                    Dim i As Integer
                    ' SelectedItems is read throughout the loop while the list is unchanged,
                    ' because the list is only reloaded after every delete has run. If one delete
                    ' throws, the earlier deletes stay done and the reload is skipped.
                    For i = 0 To Me.lstviewProducts.SelectedItems.Count - 1
                        Dim strdelete As String
                        strdelete = "DELETE FROM VJ_PRODUCTS" & " WHERE PROD_ID = ?"
                        Dim cmdDelete As New OleDbCommand(strdelete, VJDBConn)
                        ' OleDb binds parameters by position to the "?" marker, so the name given
                        ' here does not affect matching.
                        cmdDelete.Parameters.AddWithValue("@PROD_ID", Me.lstviewProducts.SelectedItems(i).Text)
                        Dim DelInt As Integer
                        ' Unlike Fill, ExecuteNonQuery needs VJDBConn to be open already. The
                        ' affected-row count is stored but not checked.
                        DelInt = cmdDelete.ExecuteNonQuery
                    Next
                    ' Reloading removes the deleted rows from the list, or shows the placeholder
                    ' row if none remain.
                    LoadProducts()
                End If
            End If
        Catch ERROR_STACK As Exception
            AppErrors(ERROR_STACK.Message, ERROR_STACK.Source.ToString, "Deleting Items", Me.Name.ToString)
        End Try

    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double-click takes the same path as the OK button, so a selection and a matching
    ''' OperationType are still required.
    ''' </summary>
    Private Sub lstviewProducts_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewProducts.DoubleClick
        OK()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        OK()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        DeleteItems()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        LoadProducts()
    End Sub

End Class
