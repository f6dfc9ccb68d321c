' Lets the user move rental items from one category to another. On load it applies the colour
' scheme from the application's config file. GetCategories fills a source combo and a target combo
' with the category list, and must run before either combo's selection means anything. Picking a
' source category lists its items with LoadAllItems. Saving writes the target category onto every
' checked item and then reloads the source list, so the moved items drop out of view.
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class frmRentals_ChangeCategories
    Private Sub frmRentals_ChangeCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmRentals_ChangeCategories_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


    ''' <summary>
    ''' Nothing changes unless EnableColourScheme reads exactly "TRUE", since the comparison is a
    ''' case-sensitive string match. A colour value that FromHtml cannot parse throws, which skips
    ''' the remaining steps and reports the error through AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            'Get Users Config Settings
            Dim clsConfigData As New clsConfigSettingClass
            clsConfigData.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If clsConfigData.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfigData.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Dim ctrl As Control
                ' Only direct children of the panel are recoloured; controls nested inside them
                ' keep their own font colour.
                For Each ctrl In Me.BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("FontColour"))
                Next
                'Get blend direction from file 
                Dim strBlendDirection As String = clsConfigData.MyGet("BlendDir")
                ' A BlendDir value that matches none of the four names leaves the panel's existing
                ' blend unchanged.
                If strBlendDirection = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("EndColour")))
                ElseIf strBlendDirection = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("EndColour")))
                ElseIf strBlendDirection = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("EndColour")))
                ElseIf strBlendDirection = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigData.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    Friend Sub GetCategories()
        Try
            Dim RentCatDBAdapt As New OleDbDataAdapter("Select RENTL_CATEGORY,CATEGORY_ID From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim RentCatDBSet As New DataSet
            ' A second DataSet is filled so each combo binds to its own table. Two combos bound to
            ' one table would share a currency manager, so choosing a source category would also
            ' move the target selection.
            Dim RentCatDBSetToo As New DataSet
            RentCatDBAdapt.Fill(RentCatDBSet)
            RentCatDBAdapt.Fill(RentCatDBSetToo)
            Me.cmbItemCategory.DataSource = RentCatDBSet.Tables(0)
            Me.cmbItemCategory.DisplayMember = "RENTL_CATEGORY"
            Me.cmbItemCategory.ValueMember = "CATEGORY_ID"
            Me.cmdNewCategory.DataSource = RentCatDBSetToo.Tables(0)
            Me.cmdNewCategory.DisplayMember = "RENTL_CATEGORY"
            Me.cmdNewCategory.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub
    Friend Sub LoadAllItems(ByVal CatID As String)
        WaitCursor()
        Try
            With MainForm.Progressbar
                .Maximum = 100
                .Value = 0
                ' Clearing first keeps each row index equal to its ListView item index, which the
                ' Items(Counter) lookups below depend on.
                Me.lstviewRentalItems.Items.Clear()
                .Value = 20
                Dim strSelect As String = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEM_HEADER.TITLE, " _
                          & "VJ_RENTAL_ITEM_HEADER.CATEGORY_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, VJ_RENTAL_ITEM_HEADER.CREATED_DTE " _
                          & " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID " _
                          & " WHERE VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = ?" & "  ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                Dim ItemListDBAdapt As New OleDbDataAdapter(strSelect, VJDBConn)
                ItemListDBAdapt.SelectCommand.Parameters.AddWithValue("@CatID", CatID)
                .Value = 50
                Dim ItemListDBSet As New DataSet
                ItemListDBAdapt.Fill(ItemListDBSet)
                .Value = 80
                If (ItemListDBSet.Tables(0).Rows.Count > 0) Then
                    Dim Counter As Integer
                    For Counter = 0 To ItemListDBSet.Tables(0).Rows.Count - 1
                        ' Column order is RENTL_ID as the item text, then title, category name,
                        ' created date and category id. Save reads the item text as the RENTL_ID.
                        Me.lstviewRentalItems.Items.Add(ItemListDBSet.Tables(0).Rows(Counter).Item("RENTL_ID"))
                        Me.lstviewRentalItems.Items(Counter).SubItems.Add(ItemListDBSet.Tables(0).Rows(Counter).Item("TITLE"))
                        Me.lstviewRentalItems.Items(Counter).SubItems.Add(ItemListDBSet.Tables(0).Rows(Counter).Item("RENTL_CATEGORY"))
                        ' An empty subitem is still added for a missing date, so the category id
                        ' stays in the last column. Dates show as a two-digit day, the full month
                        ' name and a four-digit year.
                        If SubMain.NullHelper(ItemListDBSet.Tables(0).Rows(Counter).Item("CREATED_DTE")) = "" Then
                            Me.lstviewRentalItems.Items(Counter).SubItems.Add("")
                        Else
                            Me.lstviewRentalItems.Items(Counter).SubItems.Add(Format(ItemListDBSet.Tables(0).Rows(Counter).Item("CREATED_DTE"), "dd MMMM yyyy"))
                        End If
                        Me.lstviewRentalItems.Items(Counter).SubItems.Add(ItemListDBSet.Tables(0).Rows(Counter).Item("CATEGORY_ID"))
                    Next
                    .Value = 100
                End If
            End With
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading All Items", Me.Name.ToString)
        Finally
            MainForm.Progressbar.Value = 0
        End Try
    End Sub
    ''' <summary>
    ''' Each checked item gets its own UPDATE, with no transaction around them. If one UPDATE fails,
    ''' the earlier ones stay written and the reload is skipped. If nothing is checked, nothing
    ''' happens.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            'Save changes to category
            Dim Counter1 As Integer
            If Me.lstviewRentalItems.CheckedItems.Count > 0 Then
                Dim SaveDBComm As OleDbCommand
                Dim FirstRowsAffected As Short
                For Counter1 = 0 To Me.lstviewRentalItems.CheckedItems.Count - 1
                    Dim StrSQL As String = "UPDATE VJ_RENTAL_ITEM_HEADER SET CATEGORY_ID = ?  WHERE RENTL_ID = ?"
                    SaveDBComm = New OleDbCommand(StrSQL, VJDBConn)
                    ' Parameters are added in the same order as the ? placeholders: category
                    ' first, then rental id.
                    SaveDBComm.Parameters.AddWithValue("@CategoryID", Me.cmdNewCategory.SelectedValue)
                    SaveDBComm.Parameters.AddWithValue("@RentalID", Me.lstviewRentalItems.CheckedItems(Counter1).Text)
                    FirstRowsAffected = SaveDBComm.ExecuteNonQuery()
                Next
                ' Reloading the source category removes the items just moved, because they no
                ' longer match its id.
                Call LoadAllItems(Me.cmbItemCategory.SelectedValue)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Rental Category Change", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    Private Sub cmbItemCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItemCategory.SelectedIndexChanged
        ' Assigning DataSource in GetCategories can raise this event before ValueMember is set. At
        ' that point SelectedValue would not yet be a category id, so loading is skipped until
        ' binding is complete.
        If Me.cmbItemCategory.ValueMember = "" Then
            Exit Sub
        Else
            LoadAllItems(Me.cmbItemCategory.SelectedValue)
        End If
    End Sub
End Class
