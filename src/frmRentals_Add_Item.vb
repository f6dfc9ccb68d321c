' Enters one new rental title with its physical copies and actors, and writes them to the database
' in a single transaction. GetCategories and LoadRentalTypeList fill the category, item-type and
' genre combo boxes, and NewRental calls both before it shows the next form. cmdAdd_Click stages
' copies in lstviewRentalItems and actors go into lstViewActors. Save reads those lists back by
' column position to insert the header, item and actor rows. After a committed save the inputs are
' locked, and another title is entered on a fresh form, while cover images are copied into the
' configured covers folder under the title's name.
Option Explicit On 

Imports System
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class frmRentals_Add_Item
    ''' <summary>
    ''' Holds the cover shown in picCustPhoto, drawn as a copy so no file stays open behind it;
    ''' LoadUnlockedPhoto disposes the previous one before replacing it.
    ''' </summary>
    Dim m_Bitmap As Bitmap ' Unlocked image.
    ''' <summary>
    ''' Keeps the form opened by NewRental, which takes over from this one when the user starts
    ''' another title.
    ''' </summary>
    Dim NewRentalItem As frmRentals_Add_Item
    ''' <summary>
    ''' Genre rows of the lookup table, bound to cmbGenre by LoadRentalTypeList.
    ''' </summary>
    Private dv_Genre As New DataView
    ''' <summary>
    ''' When this is non-empty at save time, Save deletes that coming-soon row and moves the
    ''' wishlist entries that point at it to the new rental. Left as Nothing it compares equal to an
    ''' empty string in VB, so those steps are skipped.
    ''' </summary>
    Friend CS_ID As String
    ''' <summary>
    ''' Item-type rows of the same lookup table, bound to cmbType by LoadRentalTypeList.
    ''' </summary>
    Private dv_RentalType As New DataView
    ''' <summary>
    ''' Last numeric value seen when the cost price or total income box gained focus. The Leave
    ''' handlers restore it if the box is left blank or non-numeric, and both boxes share it, so it
    ''' holds the value from whichever box was entered last.
    ''' </summary>
    Private tempval As Double
    '**************************************************
    'Loading Form
    '**************************************************
    Private Sub frmRentals_Add_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the colour scheme is applied on load; the category and lookup lists come from
        ' GetCategories and LoadRentalTypeList, which NewRental calls before showing a form.
        Me.SetColourScheme()
    End Sub
    '**************************************************
    'Closing Form
    '**************************************************
    Private Sub frmRentals_Add_Item_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    '**************************************************
    'Save Rental
    '**************************************************
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Me.Save()
    End Sub
    '**************************************************
    'Cancel
    '**************************************************
    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click
        Me.Closeform()
    End Sub
    '**************************************************
    'Cancel
    '**************************************************
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Closeform()
    End Sub
    '**************************************************
    'Save Rental
    '**************************************************
    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        ' The Save button doubles as an add for the actor box. If the actor box has focus, the
        ' typed name is added to the actor list instead of saving, and an empty box does nothing.
        If tbxActor.Focused = True Then
            If tbxActor.Text = "" Then Exit Sub
            lstViewActors.Items.Add(tbxActor.Text)
            tbxActor.Text = ""
        Else
            Me.Save()
        End If
    End Sub
    '**************************************************
    'Add Cover
    '**************************************************
    Private Sub cmdMapCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapCover.Click
        Me.AddFromFile()
    End Sub
    '**************************************************
    'New Rental
    '**************************************************
    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        Me.NewRental()
    End Sub
    '**************************************************
    'Save New Item
    '**************************************************
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Me.Save()
    End Sub
    '**************************************************
    'Add Cover
    '**************************************************
    Private Sub mnuAddCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddCover.Click
        Me.AddFromFile()
    End Sub
    '**************************************************
    'Map Trailer
    '**************************************************
    Private Sub mnuMapTrailer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMapTrailer.Click
        Me.AddTrailer()
    End Sub
    '**************************************************
    'Play Trailer
    '**************************************************
    Private Sub mnuPlayTrailer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlayTrailer.Click
        Try
            ' And evaluates both sides, and File.Exists returns False for an empty string, so only
            ' a non-empty path to an existing file is launched.
            If Not Me.tbxTrailerPath.Text = "" And File.Exists(Me.tbxTrailerPath.Text) = True Then
                ' Process.Start passes the path to the shell, so the trailer opens in whatever
                ' program is associated with its file type.
                System.Diagnostics.Process.Start(Me.tbxTrailerPath.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        End Try
    End Sub
    '**************************************************
    'Add New Rental
    '**************************************************
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        Me.NewRental()
    End Sub
    '**************************************************
    'Double Click item
    '**************************************************
    Private Sub lstviewRentalItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentalItems.DoubleClick

    End Sub
    '**************************************************
    'AddRentalItem
    '**************************************************
    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        ' Checks run in order: type, tag number, cost price, then tag uniqueness. The first
        ' failure focuses its control, shows a balloon and stops without adding anything.
        Try

            'Input Validation
            If Me.cmbType.Text = "" Then
                cmbType.Focus()
                BallonError("Video Junky", "Please select the Item type", cmbType)
                Exit Sub
            End If

            If Me.tbxTagNo.Text = "" Then
                tbxTagNo.Focus()
                BallonError("Video Junky", "Please enter the tag number", tbxTagNo)
                Exit Sub
            End If

            ' A zero cost is rejected as well as an empty one. The text is normally the currency
            ' string written by tbxCostPrice_Validating, which CDbl turns back into a number, so a
            ' formatted 0.00 gives 0 and is refused.
            If Me.tbxCostPrice.Text = "" Or (CDbl(tbxCostPrice.Text) = 0) Then
                tbxCostPrice.Focus()
                BallonError("Video Junky", "Please enter the the items cost price. This will help in analyzing profitability.", tbxCostPrice)
                Exit Sub
            End If

            ' The tag must be free both in the database and among the copies already staged on
            ' this form; see IsTagNoTaken.
            If IsTagNoTaken(Me.tbxTagNo.Text) = True Then
                tbxTagNo.Focus()
                BallonError("Tag number is in use", "Video Junky", tbxTagNo)
                Exit Sub
            End If

            ' The order of these adds fixes each staged row's columns: 0 title, 1 type, 2 cost, 3
            ' total income, 4 tag number. Save and IsTagNoTaken read the columns by these indexes,
            ' so the order must stay as it is.
            Me.lstviewRentalItems.Items.Add(Me.tbxTitle.Text)
            Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).ImageIndex = 0
            Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).SubItems.Add(Me.cmbType.Text)
            Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).SubItems.Add(Me.tbxCostPrice.Text)
            Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).SubItems.Add(Me.tbxTotalIncome.Text)
            Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).SubItems.Add(Me.tbxTagNo.Text)
            ' Tag and income are cleared for the next copy while type and cost stay filled, so
            ' several copies of one kind can be added by typing only new tag numbers.
            Me.tbxTagNo.Text = ""
            Me.tbxTotalIncome.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Rental Items", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdRemove_Click() Handles cmdRemove.Click
        Try
            ' Removes the first selected copy, or the last one added when nothing is selected;
            ' with an empty list nothing happens.
            If Me.lstviewRentalItems.SelectedItems.Count > 0 Then
                Me.lstviewRentalItems.SelectedItems.Item(0).Remove()
            ElseIf Me.lstviewRentalItems.Items.Count > 0 Then
                Me.lstviewRentalItems.Items.Item(Me.lstviewRentalItems.Items.Count - 1).Remove()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Removing Rental Items", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdRemoveActor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveActor.Click
        Try
            ' Same rule as for copies: the first selected actor, otherwise the last actor in the
            ' list, and nothing for an empty list.
            If Me.lstViewActors.SelectedItems.Count > 0 Then
                Me.lstViewActors.SelectedItems.Item(0).Remove()
            ElseIf Me.lstViewActors.Items.Count > 0 Then
                Me.lstViewActors.Items.Item(Me.lstViewActors.Items.Count - 1).Remove()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Removing Actors", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdAddActor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddActor.Click
        ' Blank names are ignored, so the actor list only receives typed text.
        If Me.tbxActor.Text = "" Then Exit Sub
        Me.lstViewActors.Items.Add(Me.tbxActor.Text)
        Me.tbxActor.Text = ""
    End Sub

    Private Sub cmdPlayTrailer_Click() Handles cmdPlayTrailer.Click
        WaitCursor()

        Try
            If Not Me.tbxTrailerPath.Text = "" And File.Exists(Me.tbxTrailerPath.Text) = True Then
                System.Diagnostics.Process.Start(Me.tbxTrailerPath.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdSynopsis_Click() Handles cmdSynopsis.Click
        Try
            AddSynopsis()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Synopsis", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdMapTrailer_Click() Handles cmdMapTrailer.Click
        Me.AddTrailer()
    End Sub
    '*************************
    'Setting Colour Scheme
    '****************************
    Friend Sub SetColourScheme()
        Try
            ' Settings are read from the config file beside the executable. The scheme is applied
            ' only when EnableColourScheme holds exactly the text TRUE; otherwise the designer
            ' colours remain.
            Dim GetSet As New Video_Junky_2006.clsConfigSettingClass
            GetSet.DocumentName = Application.StartupPath & "\Video_Junky.config"
            Dim tmpval As String
            If GetSet.MyGet("EnableColourScheme") = "TRUE" Then
                If GetSet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts an HTML colour string such as #336699 or a
                    ' named colour like Navy.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Dim cnt As Control
                ' Each direct child of BlendPanel1 gets the configured font colour.
                For Each cnt In Me.BlendPanel1.Controls
                    cnt.ForeColor = System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("FontColour"))
                Next
                ' BlendDir picks the gradient direction from four known names, with StartColour
                ' and EndColour as its ends; any other value leaves the panel's current blend in
                ' place.
                tmpval = GetSet.MyGet("BlendDir")
                If tmpval = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.leftToRight, System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("EndColour")))
                ElseIf tmpval = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.topToBottom, System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("EndColour")))
                ElseIf tmpval = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.leftTopToRightBottom, System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("EndColour")))
                ElseIf tmpval = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.rightTopToLeftBottom, System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(GetSet.MyGet("EndColour")))
                End If
                ' Repaints so the new colours show at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    '*********************************
    'Check if Tag Number is already in use
    '*********************************
    Private Function IsTagNoTaken(ByVal tagno As String) As Boolean
        Dim tmpval As String
        ' A tag counts as taken if a stored item row already has it as ITEM_REF, or if a copy
        ' staged on this form carries it in column 4.
        Dim OleDbTagnoCmd As New OleDbCommand("Select ITEM_ID From VJ_RENTAL_ITEMS Where ITEM_REF = ?", VJDBConn)
        OleDbTagnoCmd.Parameters.AddWithValue("@ITEM_REF", tagno)
        ' ExecuteScalar returns the first column of the first row, or Nothing when no row matches.
        ' Nothing converted to a string compares equal to empty in VB, so only a found ITEM_ID
        ' counts as taken.
        tmpval = CType(OleDbTagnoCmd.ExecuteScalar, String)
        If tmpval <> "" Then
            Return True
        ElseIf Me.lstviewRentalItems.Items.Count > 0 Then
            Dim cnt As Integer
            For cnt = 0 To Me.lstviewRentalItems.Items.Count - 1
                ' VB string comparison here is binary, so tags that differ only in case, such as
                ' a12 and A12, are treated as different within the staged list.
                If Me.lstviewRentalItems.Items.Item(cnt).SubItems.Item(4).Text = tagno Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function
    '*********************************
    'Loading Rental_Type
    '*********************************
    Friend Sub LoadRentalTypeList()
        Try
            ' One query loads every lookup row, and the two DataViews below split that single
            ' table by its Type column.
            Dim OleDbAdapGenre As New OleDbDataAdapter("Select * From VJ_LIST_LOOKUPS", VJDBConn)
            Dim dsGenre As New DataSet
            OleDbAdapGenre.Fill(dsGenre)
            ' Both views share one filled table.
            dv_RentalType.Table = dsGenre.Tables(0)
            ' Keeps only Rental_Item_Type rows, whose ListItem text cmbType shows.
            dv_RentalType.RowFilter = "Type = 'Rental_Item_Type'"
            dv_Genre.Table = dsGenre.Tables(0)
            dv_Genre.RowFilter = "Type = 'Genre'"
            ' cmdAdd_Click stores cmbType.Text as the item type and Save stores cmbGenre.Text as
            ' the genre, so these combos bind display text only, with no ValueMember.
            Me.cmbType.DataSource = dv_RentalType
            Me.cmbType.DisplayMember = "ListItem"
            Me.cmbGenre.DataSource = dv_Genre
            Me.cmbGenre.DisplayMember = "ListItem"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Type List", Me.Name.ToString)
        End Try
    End Sub
    '********************************************
    'Save Rental Items
    '********************************************
    Private Sub Save()
        ' Validates the title, category, staged copies and runtime. It then inserts the header,
        ' one item row per staged copy and one actor row per actor, and for a coming-soon title it
        ' moves the wishlists, all within one transaction on VJDBConn.
        WaitCursor()
        Try
            Dim RecsAff As Short
            Dim t As Integer
            Dim RetId As Integer

            'Input Validation
            If Me.tbxTitle.Text = "" Then
                tbxTitle.Focus()
                BallonError("Video Junky", "Please enter the rental title", tbxTitle)
                Exit Sub
            End If


            If Me.cmbItemCategory.Text = "" Then
                Me.cmbItemCategory.Focus()
                BallonError("Video Junky", "Please select the rental category", cmbItemCategory)
                Exit Sub
            End If

            ' At least one copy is required; actors are optional.
            If Me.lstviewRentalItems.Items.Count = 0 Then
                BallonError("Video Junky", "There are no Items added." & vbCrLf & "Please add an Item.", lstviewRentalItems)
                cmbType.Focus()
                Exit Sub
            End If

            ' A blank runtime is stored as 0. Any other text must pass IsNumeric, so 95 is kept
            ' and 1h35 is refused.
            If IsNumeric(Me.tbxRuntime.Text) = False And Me.tbxRuntime.Text <> "" Then
                BallonError("Video Junky", "The runtime is not numeric", tbxRuntime)
                tbxRuntime.Focus()
                Exit Sub
            ElseIf Me.tbxRuntime.Text = "" Then
                tbxRuntime.Text = CStr(0)
            End If

            Dim OleDbTransaction As OleDb.OleDbTransaction
            ' Each command below is attached to this transaction, so a failure at any point rolls
            ' back the header and every row written so far.
            OleDbTransaction = VJDBConn.BeginTransaction()

            Try
                ' OleDb parameters are positional, so the AddWithValue calls must follow the
                ' column order of the INSERT; the @ names serve only as labels.
                Dim OleDbCommand As New OleDbCommand("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE,CATEGORY_ID,DIRECTOR,GENRE,REL_YEAR,SYNOPSIS,COVER_PATH,TRAILER_PATH,RUNTIME,LAST_UPD_PSN) Values (?,?,?,?,?,?,?,?,?,?)", VJDBConn)
                OleDbCommand.Parameters.AddWithValue("@TITLE", Me.tbxTitle.Text)
                ' SelectedValue is the CATEGORY_ID bound by GetCategories, and appending an empty
                ' string turns Nothing into an empty string.
                OleDbCommand.Parameters.AddWithValue("@CATEGORY_ID", Me.cmbItemCategory.SelectedValue & "")
                OleDbCommand.Parameters.AddWithValue("@DIRECTOR", Me.tbxDirector.Text)
                OleDbCommand.Parameters.AddWithValue("@GENRE", Me.cmbGenre.Text)
                OleDbCommand.Parameters.AddWithValue("@REL_YEAR", Me.tbxReleaseYear.Text)
                OleDbCommand.Parameters.AddWithValue("@SYNOPSIS", Me.tbxSynopsis.Text)
                OleDbCommand.Parameters.AddWithValue("@COVER_PATH", Me.lblPhotoPath.Text)
                OleDbCommand.Parameters.AddWithValue("@TRAILER_PATH", Me.tbxTrailerPath.Text)
                OleDbCommand.Parameters.AddWithValue("@RUNTIME", Me.tbxRuntime.Text)
                OleDbCommand.Parameters.AddWithValue("@LAST_UPD_PSN", USName & "")
                OleDbCommand.Transaction = OleDbTransaction
                RecsAff = CShort(OleDbCommand.ExecuteNonQuery)
                ' @@IDENTITY returns the last identity value generated on this connection, here
                ' the new header's key. It has to run on the same connection right after the
                ' header insert, before another insert replaces it.
                Dim OleDbRetIdCmd As New OleDbCommand("SELECT @@IDENTITY", VJDBConn)
                OleDbRetIdCmd.Transaction = OleDbTransaction
                RetId = CInt(OleDbRetIdCmd.ExecuteScalar)

                '****************************************
                'Save Items to ITEM Table
                '****************************************
                If Me.lstviewRentalItems.Items.Count > 0 Then
                    ' Each staged row is read back by column index (4 tag, 1 type, 2 cost, 3
                    ' income). The title comes from the header box, and the status is fixed to IN.
                    For t = 0 To Me.lstviewRentalItems.Items.Count - 1
                        OleDbCommand = New OleDbCommand("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID,ITEM_REF,ITEM_TYPE,ITEM_COST,ITEM_RENTL_STATUS,TITLE, TOTAL_INCOME) Values (?,?,?,?,'IN',?,?)", VJDBConn)
                        OleDbCommand.Parameters.AddWithValue("@RENTL_ID", RetId)
                        OleDbCommand.Parameters.AddWithValue("@ITEM_REF", Me.lstviewRentalItems.Items.Item(t).SubItems.Item(4).Text)
                        OleDbCommand.Parameters.AddWithValue("@ITEM_TYPE", Me.lstviewRentalItems.Items.Item(t).SubItems.Item(1).Text)
                        ' Cost and income sit in the list as currency text, and CDbl converts them
                        ' back, so a formatted 12.50 becomes 12.5.
                        OleDbCommand.Parameters.AddWithValue("@ITEM_COST", CDbl(Me.lstviewRentalItems.Items.Item(t).SubItems.Item(2).Text))
                        OleDbCommand.Parameters.AddWithValue("@TITLE", Me.tbxTitle.Text)
                        OleDbCommand.Parameters.AddWithValue("@TOTAL_INCOME", CDbl(Me.lstviewRentalItems.Items.Item(t).SubItems.Item(3).Text))
                        OleDbCommand.Transaction = OleDbTransaction
                        RecsAff = CShort(OleDbCommand.ExecuteNonQuery)
                    Next
                End If
                '****************************************
                'Save Actors to ACTOR Table
                '****************************************
                If Me.lstViewActors.Items.Count > 0 Then
                    For t = 0 To Me.lstViewActors.Items.Count - 1
                        OleDbCommand = New OleDbCommand("INSERT INTO VJ_RENTAL_ITEM_ACTORS (RENTL_ID,ACTORS_NAME) Values (?,?)", VJDBConn)
                        OleDbCommand.Parameters.AddWithValue("@RENTL_ID", RetId)
                        OleDbCommand.Parameters.AddWithValue("@ACTORS_NAME", Me.lstViewActors.Items.Item(t).Text)
                        OleDbCommand.Transaction = OleDbTransaction
                        RecsAff = CShort(OleDbCommand.ExecuteNonQuery)
                    Next
                End If
                '****************************************
                'Remove the title from the coming soon list and link the wishlists to it
                '****************************************
                If CS_ID <> ("") Then
                    Dim OleDbCmdDLCS_ID_CMD As New OleDbCommand("DELETE FROM VJ_RENTAL_COMMING_SOON WHERE CS_ID = ?", VJDBConn)
                    OleDbCmdDLCS_ID_CMD.Parameters.AddWithValue("@CS_ID", CS_ID)
                    OleDbCmdDLCS_ID_CMD.Transaction = OleDbTransaction
                    RecsAff = CShort(RecsAff + OleDbCmdDLCS_ID_CMD.ExecuteNonQuery)

                    OleDbCommand = New OleDbCommand("UPDATE VJ_CUST_WISHLISTS SET CS_ID = NULL, RENTL_ID = ?  WHERE (CS_ID = ?)", VJDBConn)
                    OleDbCommand.Parameters.AddWithValue("@RENTL_ID", RetId)
                    OleDbCommand.Parameters.AddWithValue("@CS_ID", CS_ID)
                    OleDbCommand.Transaction = OleDbTransaction
                    RecsAff = CShort(RecsAff + OleDbCommand.ExecuteNonQuery)
                End If
                ' Nothing is kept until this commit, which follows the last write of the save.
                OleDbTransaction.Commit()
            Catch ex As Exception
                ' Rollback undoes everything from this save, and Exit Sub skips the locking below,
                ' so the form stays editable for another attempt.
                OleDbTransaction.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving New Rental", Me.Name.ToString)
                Exit Sub
            End Try
            ' Locks the form once the save has been committed. Another title is entered through
            ' cmdnew or mnuNew, which open a fresh form.
            tbxTitle.Enabled = False
            cmbItemCategory.Enabled = False
            cmbGenre.Enabled = False
            tbxTrailerPath.Enabled = False
            tbxDirector.Enabled = False
            tbxRuntime.Enabled = False
            tbxReleaseYear.Enabled = False
            tbxSynopsis.Enabled = False
            cmbType.Enabled = False
            tbxCostPrice.Enabled = False
            tbxTagNo.Enabled = False
            tbxTotalIncome.Enabled = False
            tbxActor.Enabled = False
            cmdAddActor.Enabled = False
            cmdRemoveActor.Enabled = False
            cmdRemove.Enabled = False
            cmdAdd.Enabled = False
            cmdSynopsis.Enabled = False
            cmdMapTrailer.Enabled = False
            ' After a save, the new-title commands are the ones turned on, for moving on to a
            ' fresh form.
            Me.cmdnew.Enabled = True
            Me.cmdSave.Enabled = False
            Me.cmdMapCover.Enabled = False
            Me.mnuSave.Enabled = False
            Me.mnuAddCover.Enabled = False
            Me.mnuMapTrailer.Enabled = False
            Me.mnuNew.Enabled = True
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Rental", Me.Name.ToString)
        End Try
    End Sub
    '************************************
    'Load Categories
    '************************************
    Friend Sub GetCategories()
        Try
            ' CATEGORY_ID is the ValueMember, so Save stores the id rather than the displayed
            ' category name.
            Dim OleDbAdap As New OleDbDataAdapter("Select RENTL_CATEGORY,CATEGORY_ID From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim DstRentalcategory As New DataSet
            OleDbAdap.Fill(DstRentalcategory)
            Me.cmbItemCategory.DataSource = DstRentalcategory.Tables(0)
            Me.cmbItemCategory.DisplayMember = "RENTL_CATEGORY"
            Me.cmbItemCategory.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try

    End Sub
    '*******************************
    'Close Form
    '*******************************
    Private Sub Closeform()
        WaitCursor()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the picture into a new Bitmap and disposes the one read from the file, so the file is
    ''' not held open and a later save can overwrite it. The previous image is disposed once the
    ''' new file has been read.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Create a Bitmap from the file and show it.
        Dim bm As New Bitmap(New MemoryStream(File.ReadAllBytes(file_name)))
        If Not m_Bitmap Is Nothing Then
            m_Bitmap.Dispose()
        End If
        ' Drawing into a blank bitmap of the same size gives an image with no tie to the stream,
        ' so bm can be disposed straight after.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)

        Dim gr As Graphics
        gr = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()
        bm.Dispose()
        Me.picCustPhoto.Image = m_Bitmap
    End Sub
    '*******************************************
    'Add Cover to FS from file
    '*******************************************
    Private Sub AddFromFile()
        WaitCursor()
        Dim NewImage As Bitmap = Nothing

        Try

            Dim ImagePath As String
            Dim Img As Bitmap
            Dim GR As Graphics

            ' The title names the saved cover file, so it is required first; a title of Alien
            ' becomes Photos\Covers\Alien.jpg under the configured base path.
            If Me.tbxTitle.Text = "" Then
                tbxTitle.Focus()
                BallonError("Video Junky", "Please enter the rental title", tbxTitle)
                Exit Sub
            Else
                ' GetConSet(1) gives the base folder under which covers, trailers and synopsis
                ' files are sought.
                ImagePath = CStr(GetConSet(1))
                Me.OpenFileDialog1.InitialDirectory = ImagePath & "\Photos\Covers"
                Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
                If Me.OpenFileDialog1.ShowDialog = DialogResult.OK Then
                    If Not NewImage Is Nothing Then
                        NewImage.Dispose()
                    End If


                    ' The chosen picture is copied into a new bitmap and the source disposed, so
                    ' the source file is released before the cover is written, even if it is the
                    ' same file being overwritten.
                    Img = New Bitmap(OpenFileDialog1.FileName)
                    NewImage = New Bitmap(Img.Width, Img.Height)
                    GR = Graphics.FromImage(NewImage)
                    GR.DrawImage(Img, 0, 0, Img.Width, Img.Height)
                    GR.Dispose()
                    Img.Dispose()

                    Dim ReturnVal As DialogResult

                    ' The user confirms before an existing cover of the same title is overwritten;
                    ' Cancel leaves the file and the form unchanged.
                    If File.Exists(ImagePath & "\Photos\Covers\" & Me.tbxTitle.Text & ".jpg") = True Then
                        ReturnVal = MessageBox.Show("This method copies the selected file to the Video Junky file system." & vbCrLf & "This file already exists. Would you like to overwrite it?", _
                                                    "Video Junky Warning", _
                                                    MessageBoxButtons.OKCancel, _
                                                    MessageBoxIcon.Warning)

                        If ReturnVal = DialogResult.Cancel Then
                            Exit Sub
                        End If
                    End If

                    ' Whatever the source format, the cover is written as JPEG.
                    Using Cover As FileStream = File.Create(ImagePath & "\Photos\Covers\" & Me.tbxTitle.Text & ".jpg")
                        NewImage.Save(Cover, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End Using
                    ' The saved file is reloaded through LoadUnlockedPhoto so the displayed image
                    ' keeps no lock on it.
                    LoadUnlockedPhoto(ImagePath & "\Photos\Covers\" & Me.tbxTitle.Text & ".jpg")
                    ' lblPhotoPath gets only the path relative to the base folder, and Save stores
                    ' it as COVER_PATH.
                    Me.lblPhotoPath.Text = "\Photos\Covers\" & Me.tbxTitle.Text & ".jpg"
                    Me.Refresh()
                End If

            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Browse For Cover Photo", Me.Name.ToString)
        Finally
            ' NewImage was only needed to write the file, and it is disposed here on every path,
            ' the Cancel exit included.
            If Not NewImage Is Nothing Then NewImage.Dispose()
        End Try
    End Sub
    '**********************************************
    'Add trailer
    '**********************************************
    Private Sub AddTrailer()
        WaitCursor()
        Try
            Me.OpenFileTrailer.Title = "Map Trailer"
            Dim ImagePath As String
            ' Starts in the Trailers folder under the base path, and the empty filter lets any
            ' file type be picked. The full path goes into tbxTrailerPath for Save and the play
            ' commands.
            ImagePath = CStr(GetConSet(1))
            Me.OpenFileTrailer.InitialDirectory = ImagePath & "\Trailers"
            Me.OpenFileTrailer.Filter = ""
            If Me.OpenFileTrailer.ShowDialog = DialogResult.OK Then
                Me.tbxTrailerPath.Text = Me.OpenFileTrailer.FileName
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Browse for Trailer", Me.Name.ToString)
        End Try
    End Sub
    '**********************************************
    'Add Synopsis
    '**********************************************
    Private Sub AddSynopsis()
        WaitCursor()
        Try
            ' Reuses the trailer dialog with its own title, folder and filter; the synopsis box
            ' receives the chosen file's path, not its contents.
            Me.OpenFileTrailer.Title = "Map Synopsis"
            Dim ImagePath As String
            ImagePath = CStr(GetConSet(1))
            Me.OpenFileTrailer.InitialDirectory = ImagePath & "\Synopsis"
            Me.OpenFileTrailer.Filter = "(Text Files;Word Documents)|*.txt;*.doc"
            If Me.OpenFileTrailer.ShowDialog = DialogResult.OK Then
                Me.tbxSynopsis.Text = Me.OpenFileTrailer.FileName
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Synopsis", Me.Name.ToString)
        End Try
    End Sub
    '****************************************
    'Add New Rental
    '****************************************
    Private Sub NewRental()
        WaitCursor()
        Try
            ' The replacement form is prepared before it is shown: zero currency in both money
            ' boxes, categories and lookups loaded, and the same MDI parent. This form then
            ' closes.
            NewRentalItem = New frmRentals_Add_Item()
            With NewRentalItem
                ' FormatCurrency with two digits renders zero in the local currency format, for
                ' example $0.00.
                .tbxCostPrice.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .tbxTotalIncome.Text = FormatCurrency(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .GetCategories()
                .LoadRentalTypeList()
                .MdiParent = MainForm
                .Show()
                Me.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '**************************************
    'Cost Price Entry Validation
    '*************************************
    Private Sub tbxCostPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Enter
        ' Entering the cost box saves its current number in tempval and empties the box for fresh
        ' typing.
        Try
            If IsNumeric(Me.tbxCostPrice.Text) = True Then
                Me.tempval = CDbl(Me.tbxCostPrice.Text)
            End If
            Me.tbxCostPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Leave
        Try
            ' A blank or non-numeric box gets the saved value back, so leaving without typing
            ' keeps, for example, 4.99.
            If Me.tbxCostPrice.Text = "" Or IsNumeric(Me.tbxCostPrice.Text) = False Then
                Me.tbxCostPrice.Text = CStr(Me.tempval)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPrice.Validating
        Try
            ' Leave fires before Validating, so a restored value is formatted here too; numeric
            ' text becomes two-decimal currency, such as 4.5 to $4.50, and other text is left as
            ' typed.
            If IsNumeric(Me.tbxCostPrice.Text) = True Then
                Me.tbxCostPrice.Text = FormatCurrency(Me.tbxCostPrice.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxTotalIncome_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTotalIncome.Validating
        Try
            If IsNumeric(Me.tbxTotalIncome.Text) = True Then
                ' Same formatting as the cost box: numeric text becomes two-decimal currency, and
                ' other text is left as typed.
                Me.tbxTotalIncome.Text = FormatCurrency(Me.tbxTotalIncome.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxTotalIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Leave
        Try
            ' A blank or non-numeric income box gets tempval back, which may come from the cost
            ' box if that was entered more recently.
            If Me.tbxTotalIncome.Text = "" Or IsNumeric(Me.tbxTotalIncome.Text) = False Then
                Me.tbxTotalIncome.Text = CStr(Me.tempval)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxTotalIncome_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Enter
        Try
            ' Unlike the cost box, the income box is cleared only when it holds a number;
            ' otherwise its text and tempval stay as they are.
            If IsNumeric(Me.tbxTotalIncome.Text) = True Then
                Me.tempval = CDbl(Me.tbxTotalIncome.Text)
                Me.tbxTotalIncome.Text = ""
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try
    End Sub
End Class
