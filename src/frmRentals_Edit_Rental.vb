' Edits one rental title held in OleDb tables over the shared connection VJDBConn: its header
' fields, its actor names and the individual rental copies listed under it. The caller sets
' Rentl_ID and calls GetRentalItem, which fills the fields, cover picture, actors and copies, and
' Activated reloads the copies each time the form becomes active. EditRental unlocks the fields,
' and Save writes the header, rewrites the actor rows and locks the fields again. The enabled
' state of cmdEdit therefore also serves as the edit-mode flag that AddTrailer checks. Copies are
' inserted and deleted in the database at once by cmdAdd and cmdRemove, apart from Save, while
' covers are copied into a folder under the base path from GetConSet(1) and stored as a path
' relative to it.
Imports System.Data.OleDb

Public Class frmRentals_Edit_Rental
    ''' <summary>
    ''' The cover shown in picCustPhoto. LoadUnlockedPhoto disposes it once the next one has been read.
    ''' </summary>
    Private m_Bitmap As Bitmap
    ''' <summary>
    ''' Key of the rental being edited. LoadItems, LoadActors, Save and cmdAdd all filter or insert
    ''' by it, while GetRentalItem reads the header through its own argument, so this field must
    ''' hold the same value before the form is activated.
    ''' </summary>
    Public Rentl_ID As String
    ''' <summary>
    ''' Holds the last numeric value taken on Enter of the cost box (tempval) and of the income box
    ''' (tempIncome). Each box's Leave handler restores from its own field.
    ''' </summary>
    Dim tempval, tempIncome As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " SetupForm "

    ''' <summary>
    ''' Applies the shared style and the colour scheme only; no categories or rental data are loaded
    ''' here.
    ''' </summary>
    Private Sub frmRentals_Add_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()
        tbxTitle.Focus()

    End Sub

    Private Sub frmRentals_Add_Item_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Activated fires on first show and again whenever the form becomes active, for example after
    ''' the modal item editor opened by a double-click closes, so the copy list picks up changes
    ''' made there.
    ''' </summary>
    Private Sub frmRentals_Edit_Rental_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        'Loading Rental id event
        Try
            ' Reloads for any Rentl_ID that has been assigned, even an empty string; only Nothing
            ' makes both tests false and skips the query.
            If IsNothing(Rentl_ID) = False Or Rentl_ID <> "" Then
                LoadItems()
            End If
        Catch ex As Exception
            ' Failures go to AppErrors with a short label naming the action, the pattern used
            ' throughout this form instead of letting exceptions escape a handler.
            AppErrors(ex.Message, ex.Source.ToString(), "Giving Edit Rental Focus", Me.Name.ToString)
        End Try

    End Sub


#End Region


#Region "Toolbar Code"

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        WaitCursor()
        Save()

    End Sub

    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click

        WaitCursor()
        Closeform()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        WaitCursor()
        Closeform()

    End Sub

    ''' <summary>
    ''' When the actor box has focus, this command adds the typed name to the actor list instead of
    ''' saving, so a blank actor box with focus does nothing; with focus elsewhere it runs the full
    ''' Save.
    ''' </summary>
    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click

        WaitCursor()
        If tbxActor.Focused = True Then
            If tbxActor.Text <> "" Then
                lstViewActors.Items.Add(tbxActor.Text)
                tbxActor.Text = ""
            End If
        Else
            Save()
        End If

    End Sub

    Private Sub cmdMapCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapCover.Click

        WaitCursor()
        AddFromFile()

    End Sub

    ''' <summary>
    ''' Removes the first selected actor, or the last one when nothing is selected; an empty list is
    ''' left alone. The change lives only in the list until Save replaces the stored actor rows with
    ''' the list's contents.
    ''' </summary>
    Private Sub cmdRemoveActor_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveActor.Click

        WaitCursor()
        Try
            If lstViewActors.SelectedItems.Count > 0 Then
                lstViewActors.SelectedItems(0).Remove()
            ElseIf lstViewActors.Items.Count > 0 Then
                lstViewActors.Items((lstViewActors.Items.Count) - 1).Remove()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Removing Actors", Me.Name.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Blank names are skipped but repeats are not checked, so the same name can be added twice and
    ''' Save will store both.
    ''' </summary>
    Private Sub cmdAddActor_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddActor.Click

        WaitCursor()
        If tbxActor.Text <> "" Then
            lstViewActors.Items.Add(tbxActor.Text)
            tbxActor.Text = ""
        End If

    End Sub

    Private Sub cmdMapTrailer_Click() Handles cmdMapTrailer.Click

        WaitCursor()
        AddTrailer()

    End Sub

    Private Sub cmdPlayTrailer_Click() Handles cmdPlayTrailer.Click

        WaitCursor()
        Try
            ' Process.Start hands the path to the shell, so the trailer opens in whatever program
            ' is associated with its extension; an empty or missing path is ignored silently.
            If tbxTrailerPath.Text <> "" And System.IO.File.Exists(tbxTrailerPath.Text) = True Then
                Process.Start(tbxTrailerPath.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Playing Trailer", Me.Name.ToString)
        End Try

    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        WaitCursor()
        Save()


    End Sub

    Private Sub mnuAddCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddCover.Click

        WaitCursor()
        AddFromFile()

    End Sub

    Private Sub mnuMapTrailer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMapTrailer.Click

        WaitCursor()
        AddTrailer()

    End Sub

    ''' <summary>
    ''' Same behaviour as cmdPlayTrailer_Click, reached from the menu.
    ''' </summary>
    Private Sub mnuPlayTrailer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlayTrailer.Click

        WaitCursor()
        Try
            If tbxTrailerPath.Text <> "" And System.IO.File.Exists(tbxTrailerPath.Text) = True Then
                Process.Start(tbxTrailerPath.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Playing Trailer", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the clicked copy's columns into the item editor, using the order in which LoadItems
    ''' adds subitems: 1 type, 2 cost, 3 income, 4 tag, 5 active flag, 6 ITEM_ID. With nothing
    ''' selected, SelectedItems(0) throws and the error goes to AppErrors.
    ''' </summary>
    Private Sub lstviewRentalItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentalItems.DoubleClick

        WaitCursor()
        Try
            Dim frm_Edt_item As New Video_Junky_2006.frmRentals_Edit_EditItem
            With frm_Edt_item
                .tbxItemId.Text = lstviewRentalItems.SelectedItems(0).SubItems(6).Text
                .cmbType.Text = lstviewRentalItems.SelectedItems(0).SubItems(1).Text
                .tbxCostPrice.Text = FormatCurrency(lstviewRentalItems.SelectedItems(0).SubItems(2).Text)
                .tbxTotalIncome.Text = FormatCurrency(lstviewRentalItems.SelectedItems(0).SubItems(3).Text)
                .tbxTagNo.Text = lstviewRentalItems.SelectedItems(0).SubItems(4).Text
                ' Column 5 holds the Boolean ITEM_STATUS as text, so only the exact string "True"
                ' ticks the box.
                If lstviewRentalItems.SelectedItems(0).SubItems(5).Text = "True" Then
                    .chbActive.Checked = True
                Else
                    .chbActive.Checked = False
                End If

                ' Shown modally. When it closes, this form is activated again and the Activated
                ' handler reloads the copy list.
                .ShowDialog()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Editing Rental Item", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one physical copy of this rental straight to VJ_RENTAL_ITEMS. The checks run in the
    ''' order type, tag, cost, tag uniqueness. The first failure focuses that field, shows a balloon
    ''' and stops with nothing written.
    ''' </summary>
    Private Sub cmdAdd_Click() Handles cmdAdd.Click

        WaitCursor()
        Try
            Dim RowsAff As Int16
            Dim strInsertRentalkSQL As String
            Dim comInsertRentalSQL As OleDbCommand

            If cmbType.Text = "" Then
                cmbType.Focus()
                BallonError("Video Junky", "Please select the Item type", cmbType)
                Exit Sub
            End If

            If tbxTagNo.Text = "" Then
                tbxTagNo.Focus()
                BallonError("Video Junky", "Please enter the tag number", tbxTagNo)
                Exit Sub
            End If

            ' OrElse matters here. An empty box stops at the first test, whereas comparing "" with
            ' 0.0 would try to convert the text to Double and throw. A box reading 0 fails the
            ' second test, so a zero cost is refused.
            If tbxCostPrice.Text = "" OrElse tbxCostPrice.Text = 0.0 Then
                tbxCostPrice.Focus()
                BallonError("Video Junky", "Please enter the the items cost price." & vbNewLine & _
                                            "This will help in analyzing profitability.", tbxCostPrice)
                Exit Sub
            End If

            ' The lookup matches ITEM_REF across the whole table, so a tag number already used by
            ' a copy of any other rental is refused too.
            If IsTagNoTaken(tbxTagNo.Text) = True Then
                tbxTagNo.Focus()
                BallonError("Video Junky", "This tag number is already in use." & vbNewLine & _
                                            "Please enter another tag number.", tbxTagNo)
                Exit Sub
            End If

            ' New copies always start with ITEM_STATUS TRUE and ITEM_RENTL_STATUS 'IN', written as
            ' literals, which leaves five placeholders.
            strInsertRentalkSQL = "Insert into VJ_RENTAL_ITEMS (RENTL_ID, ITEM_REF, ITEM_TYPE, ITEM_COST, ITEM_STATUS, ITEM_RENTL_STATUS, TOTAL_INCOME) Values (?, ?, ?, ?, TRUE, 'IN', ?)"

            comInsertRentalSQL = New OleDbCommand(strInsertRentalkSQL, VJDBConn)
            ' OleDb binds ? placeholders by position, not by the names given here, so these five
            ' Add calls must stay in the same order as the placeholders in the statement.
            comInsertRentalSQL.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
            comInsertRentalSQL.Parameters.AddWithValue("@ITEM_REF", tbxTagNo.Text)
            comInsertRentalSQL.Parameters.AddWithValue("@ITEM_TYPE", cmbType.Text)
            comInsertRentalSQL.Parameters.AddWithValue("@ITEM_COST", CDbl(tbxCostPrice.Text))
            ' CDbl throws on an empty or non-numeric income box. This happens before
            ' ExecuteNonQuery, so the error reaches AppErrors and no row is inserted.
            comInsertRentalSQL.Parameters.AddWithValue("@TOTAL_INCOME", CDbl(tbxTotalIncome.Text))

            RowsAff = comInsertRentalSQL.ExecuteNonQuery()
            'remove all items before loading items to avoid duplication.
            lstviewRentalItems.Items.Clear()
            LoadItems()
            ' Only the tag box is cleared; type, cost and income stay, so the next copy needs only
            ' a new tag number.
            tbxTagNo.Text = ""

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Adding Rental Items", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes a copy from the database right after a Yes answer, independently of Save. The target
    ''' is the selected row, or the last row when nothing is selected, identified by the ITEM_ID in
    ''' column 6; No leaves everything unchanged.
    ''' </summary>
    Private Sub cmdRemove_Click() Handles cmdRemove.Click

        WaitCursor()
        Try
            If lstviewRentalItems.SelectedItems.Count > 0 Then
                Dim strMsg As String = "You are attempting to delete an item from the database." & vbNewLine & _
                                               "Are you sure you want to delete this Item?"
                Dim result As DialogResult = MessageBox.Show(strMsg, "Video Junky: Deleting an Item", _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result = DialogResult.Yes Then

                    Dim deleteRent As New OleDbCommand("DELETE FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", VJDBConn)
                    deleteRent.Parameters.AddWithValue("@ITEM_ID", lstviewRentalItems.SelectedItems(0).SubItems(6).Text)
                    Dim intDelRows As Integer = deleteRent.ExecuteNonQuery
                    ' LoadItems clears and rebuilds the list, so the deleted row disappears
                    ' without a separate Clear.
                    LoadItems()

                End If

            ElseIf lstviewRentalItems.Items.Count > 0 Then
                Dim strMsg As String = "You are attempting to delete an item from the database." & vbNewLine & _
                                       "Are you sure you want to delete this Item?"
                Dim result As DialogResult = MessageBox.Show(strMsg, "Video Junky: Deleting an Item", _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result = DialogResult.Yes Then

                    Dim deleteRent As New OleDbCommand("DELETE FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", VJDBConn)
                    deleteRent.Parameters.AddWithValue("@ITEM_ID", lstviewRentalItems.Items((lstviewRentalItems.Items.Count) - 1).SubItems(6).Text)
                    Dim intDelRows As Integer = deleteRent.ExecuteNonQuery
                    LoadItems()

                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Removing Rental Items", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        WaitCursor()
        EditRental()


    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        WaitCursor()
        Try
            lstviewRentalItems.Items.Clear()
            LoadItems()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Refreshing Rental", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdSynopsis_Click() Handles cmdSynopsis.Click

        WaitCursor()
        Try
            AddSynopsis()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Adding Synopsis", Me.Name.ToString)
        End Try

    End Sub

#End Region

#Region "Functions and Subs"

    Friend Sub SetColourScheme()

        Try
            Dim xmlFileSet As New clsConfigSettingClass
            xmlFileSet.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Every setting is read from the XML config file beside the executable, and nothing
            ' changes unless EnableColourScheme reads TRUE. A colour that ColorTranslator.FromHtml
            ' cannot parse throws, which skips the remaining steps and reports through AppErrors.
            If xmlFileSet.MyGet("EnableColourScheme") = "TRUE" Then

                If xmlFileSet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True

                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(xmlFileSet.MyGet("ToolbarColour"))
                Else : Me.CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel2 get the font colour; controls nested inside
                ' containers on the panel keep their own.
                For Each ctl As Control In BlendPanel2.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(xmlFileSet.MyGet("FontColour"))
                Next

                ' A BlendDir value other than the four listed leaves the panel's current blend in
                ' place.
                Select Case xmlFileSet.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill((VbPowerPack.BlendStyle.Horizontal), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("StartColour")), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill((VbPowerPack.BlendStyle.Vertical), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("StartColour")), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("EndColour")))

                    Case "ForwardDiagonal"
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill((VbPowerPack.BlendStyle.ForwardDiagonal), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("StartColour")), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("EndColour")))

                    Case "BackwardDiagonal"
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill((VbPowerPack.BlendStyle.BackwardDiagonal), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("StartColour")), _
                                                   ColorTranslator.FromHtml(xmlFileSet.MyGet("EndColour")))

                End Select

                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when any VJ_RENTAL_ITEMS row already uses this tag. It has no error handling,
    ''' so a failed query propagates to the caller, cmdAdd_Click.
    ''' </summary>
    Private Function IsTagNoTaken(ByVal tagno As String) As Boolean

        Dim strReturned As String = ""
        Dim strINICS As String = "Select ITEM_ID From VJ_RENTAL_ITEMS Where ITEM_REF = ?"
        Dim comRegUser As New OleDbCommand(strINICS, VJDBConn)
        comRegUser.Parameters.AddWithValue("@ITEM_REF", tagno)
        ' ExecuteScalar returns Nothing when no row matches, and in Visual Basic a Nothing String
        ' compares equal to "". So tag "A12" with no matching row gives False, while any match
        ' yields its ITEM_ID as text and gives True.
        strReturned = comRegUser.ExecuteScalar()
        If strReturned = "" Then
            IsTagNoTaken = False
            Exit Function
        Else
            IsTagNoTaken = True
        End If


        Exit Function

    End Function

    ''' <summary>
    ''' Writes the header, then rewrites the actor rows, then locks the form back into view mode.
    ''' Copies are not touched here because cmdAdd and cmdRemove already wrote them. The commands
    ''' run separately with no transaction, so an exception part-way keeps the rows written before
    ''' it and leaves the form in edit mode.
    ''' </summary>
    Private Sub Save()

        Dim RowsAff As Int16
        Dim strSQL As String
        Dim comRentalSQL, comDelActorSQL As OleDbCommand

        Try
            ' An empty runtime is turned into 0 before validation, so it passes the numeric check,
            ' is stored as 0 and stays visible in the box.
            If tbxRuntime.Text = "" Then
                tbxRuntime.Text = 0
            End If

            If tbxTitle.Text = "" Then
                tbxTitle.Focus()
                BallonError("Video Junky", "Please enter the rental title", tbxTitle)
                Exit Sub
            End If
            If cmbItemCategory.Text = "" Then
                cmbItemCategory.Focus()
                BallonError("Video Junky", "Please select the rental category", cmbItemCategory)
                Exit Sub
            End If

            ' At least one copy must exist. Copies are written at once by cmdAdd, so this counts
            ' the rows LoadItems last placed in the list.
            If lstviewRentalItems.Items.Count = 0 Then
                BallonError("Video Junky", "There are no Items added." & vbNewLine & "Please add an Item.", lstviewRentalItems)
                cmbType.Focus()
                Exit Sub
            End If

            If Not IsNumeric(tbxRuntime.Text) Then
                BallonError("Video Junky", "The runtime value is not numeric, please enter a numeric value", tbxRuntime)
                tbxRuntime.Focus()
                Exit Sub
            End If

            ' Twelve ? placeholders are filled by position by the Add calls below, in exactly this
            ' order, with RENTL_ID last for the WHERE clause.
            strSQL = "UPDATE VJ_RENTAL_ITEM_HEADER  SET CATEGORY_ID = ?" & _
                                                     ", COVER_PATH = ?" & _
                                                     ", DIRECTOR = ?" & _
                                                     ",  GENRE = ?" & _
                                                     ", REL_YEAR = ?" & _
                                                     ", RUNTIME = ?" & _
                                                     ", SYNOPSIS = ?" & _
                                                     ", TITLE = ?" & _
                                                     ",  TRAILER_PATH = ?" & _
                                                     ", LAST_UPD_DTE = ?" & _
                                                     ", LAST_UPD_PSN = ?" & _
                                                     "  WHERE (RENTL_ID = ?)"

            comRentalSQL = New OleDbCommand(strSQL, VJDBConn)
            ' SelectedValue is the CATEGORY_ID only once GetCategories has bound the combo to the
            ' category table; the displayed name itself is never stored.
            comRentalSQL.Parameters.AddWithValue("@CATEGORY_ID", cmbItemCategory.SelectedValue)
            comRentalSQL.Parameters.AddWithValue("@COVER_PATH", lblPhotoPath.Text)
            comRentalSQL.Parameters.AddWithValue("@DIRECTOR", tbxDirector.Text)
            comRentalSQL.Parameters.AddWithValue("@GENRE", cmbGenre.Text)
            comRentalSQL.Parameters.AddWithValue("@REL_YEAR", tbxReleaseYear.Text)
            comRentalSQL.Parameters.AddWithValue("@RUNTIME", tbxRuntime.Text)
            comRentalSQL.Parameters.AddWithValue("@SYNOPSIS", tbxSynopsis.Text)
            comRentalSQL.Parameters.AddWithValue("@TITLE", tbxTitle.Text)
            comRentalSQL.Parameters.AddWithValue("@TRAILER_PATH", tbxTrailerPath.Text)
            ' The update time is stored as text, day/month/two-digit year with 24-hour time, built
            ' with Format at the moment of saving.
            comRentalSQL.Parameters.AddWithValue("@LAST_UPD_DTE", Format(Now, "dd/MM/yy HH:mm:ss"))
            ' Appending an empty string turns a Nothing CurrUser into "" rather than passing
            ' Nothing as the parameter value.
            comRentalSQL.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser & "")
            comRentalSQL.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
            RowsAff = comRentalSQL.ExecuteNonQuery()

            'Add Actors
            comDelActorSQL = New OleDbCommand("DELETE FROM VJ_RENTAL_ITEM_ACTORS WHERE RENTL_ID = ?", VJDBConn)
            ' Actors are replaced rather than merged. Every stored name for the rental is deleted
            ' and each list entry is inserted again, so removing a name from the list removes it
            ' from the database on Save.
            comDelActorSQL.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
            RowsAff = comDelActorSQL.ExecuteNonQuery()
            If lstViewActors.Items.Count > 0 Then

                Dim ctr As Integer
                Dim strActors As String
                Dim ComActorSQL As OleDbCommand

                For ctr = 0 To (lstViewActors.Items.Count) - 1
                    strActors = "INSERT INTO VJ_RENTAL_ITEM_ACTORS (RENTL_ID,ACTORS_NAME) Values (?, ?)"
                    ComActorSQL = New OleDbCommand(strActors, VJDBConn)
                    ComActorSQL.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
                    ComActorSQL.Parameters.AddWithValue("@ACTORS_NAME", lstViewActors.Items(ctr).Text)
                    RowsAff = ComActorSQL.ExecuteNonQuery()

                Next

            End If

            'Disable All Fields
            tbxTitle.Enabled = False
            tbxDirector.Enabled = False
            cmbItemCategory.Enabled = False
            cmbGenre.Enabled = False
            tbxRuntime.Enabled = False
            tbxReleaseYear.Enabled = False
            tbxActor.Enabled = False
            lstViewActors.Enabled = False
            cmdAddActor.Enabled = False
            cmdRemoveActor.Enabled = False
            cmdAdd.Enabled = False
            cmdMapTrailer.Enabled = False

            cmdSave.Enabled = False
            cmdMapCover.Enabled = False


            cmbType.Enabled = False
            tbxCostPrice.Enabled = False
            tbxTagNo.Enabled = False
            tbxSynopsis.Enabled = False
            cmdRemove.Enabled = False
            cmdAdd.Enabled = False
            lstviewRentalItems.Enabled = False
            cmdSynopsis.Enabled = False
            tbxTotalIncome.Enabled = False

            ' Re-enabling Edit ends edit mode. AddTrailer checks this button's state, so trailer
            ' mapping is refused until EditRental runs again.
            cmdEdit.Enabled = True
            cmdSave.Enabled = False
            cmdMapCover.Enabled = False
            mnuSave.Enabled = False
            mnuAddCover.Enabled = False
            mnuMapTrailer.Enabled = False
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Saving Rental", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the category combo to every row of VJ_RENTAL_CATEGORIES, showing RENTL_CATEGORY and
    ''' carrying CATEGORY_ID as the value Save writes. Nothing in this form calls it. GetRentalItem
    ''' picks the category by setting Text to its name, which can match an entry only after this
    ''' binding.
    ''' </summary>
    Friend Sub GetCategories()

        Try
            Dim admCat As New OleDbDataAdapter("Select RENTL_CATEGORY,CATEGORY_ID From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim CatTblSet As New DataSet
            admCat.Fill(CatTblSet)
            cmbItemCategory.DataSource = CatTblSet.Tables(0)
            cmbItemCategory.DisplayMember = "RENTL_CATEGORY"
            cmbItemCategory.ValueMember = "CATEGORY_ID"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading Rental Categories", Me.Name.ToString)
        End Try

    End Sub

    Private Sub Closeform()

        Me.Close()

    End Sub

    'This loads a photo from a file but does not lock the file.
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the unlocked image from the file.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose of any old Bitmap.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' Copy the image into a new bitmap so we can
        ' destroy the Image object.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        ' Drawing into a fresh Bitmap gives a copy that owns its pixels, because a Bitmap built
        ' from a stream needs that stream for its whole lifetime. Passing width and height draws
        ' at pixel size instead of scaling by the source's resolution. The new file is read before
        ' the old image is disposed, so an unreadable file throws and the current cover stays.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()

        ' Release the file.
        bm.Dispose()

        ' Display the result.
        Me.picCustPhoto.Image = m_Bitmap
        ' StretchImage fits any cover size to the picture box, ignoring aspect ratio.
        Me.picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Imports a cover by re-encoding the chosen image as JPEG into Photos\Covers under the base
    ''' folder, named after the title. The file is written at once, but COVER_PATH changes in the
    ''' database only when Save runs, since Save takes it from lblPhotoPath.
    ''' </summary>
    Private Sub AddFromFile()

        Dim coverBitmap As Bitmap = Nothing
        Try

            ' A title is required first because it becomes the cover's file name. A title with
            ' characters not allowed in file names makes File.Create throw, and the error is
            ' reported.
            If Me.tbxTitle.Text = "" Then
                tbxTitle.Focus()
                BallonError("Video Junky", "Please enter the rental title", tbxTitle)
                Exit Sub
            End If

            ' The string returned by GetConSet(1) is used as the base folder for cover, trailer
            ' and synopsis paths throughout this form.
            Dim currpath As String = GetConSet(1)

            ' Display the open file dialog.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Dispose of any old Bitmap.
                If Not coverBitmap Is Nothing Then coverBitmap.Dispose()

                ' Load the unlocked image from the file.
                Dim bm As New Bitmap(OpenFileDialog1.FileName)

                ' Copy the image into a new bitmap so we can
                ' destroy the Image object.
                coverBitmap = New Bitmap(bm.Width, bm.Height)
                ' A Bitmap opened from a path keeps the file locked until disposed. Copying first
                ' lets bm release the source before anything is written, so even the existing
                ' cover file itself can be chosen and overwritten.
                Dim gr As Graphics = Graphics.FromImage(coverBitmap)
                gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
                gr.Dispose()

                ' Release the file.
                bm.Dispose()

                ' At the overwrite prompt, Cancel exits with nothing written, and the Finally
                ' block still disposes the copy.
                If System.IO.File.Exists(currpath & "\Photos\Covers\" & tbxTitle.Text & ".jpg") = True Then

                    Dim result As DialogResult = MessageBox.Show("This method copies the selected file to the Video Junky file system." & vbNewLine & _
                                                                "This file already exists. Would you like to overwrite it?", _
                                                                "Video Junky Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    If result = DialogResult.Cancel Then
                        Exit Sub
                    End If

                End If

                Using Cover As IO.FileStream = IO.File.Create(currpath & "\Photos\Covers\" & tbxTitle.Text & ".jpg")
                    coverBitmap.Save(Cover, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
                ' Reloading from the saved file shows exactly the re-encoded JPEG. It goes through
                ' LoadUnlockedPhoto so the new file is not held open.
                LoadUnlockedPhoto(currpath & "\Photos\Covers\" & tbxTitle.Text & ".jpg")
                ' Only the part below the base folder is kept, for example \Photos\Covers\Test.jpg
                ' for the title Test. GetRentalItem prepends the base folder again when it loads
                ' the cover.
                lblPhotoPath.Text = "\Photos\Covers\" & tbxTitle.Text & ".jpg"
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Browse for Cover", Me.Name.ToString)
        Finally
            ' Runs on every exit path, including Cancel at the overwrite prompt, releasing the
            ' copy once it has been saved or abandoned.
            If Not coverBitmap Is Nothing Then coverBitmap.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Works only in edit mode, meaning cmdEdit is disabled; otherwise it returns silently. Unlike
    ''' the cover, the trailer is stored as the full path the dialog returns, neither copied nor
    ''' made relative.
    ''' </summary>
    Private Sub AddTrailer()

        Try
            If cmdEdit.Enabled = False Then
                OpenFileTrailer.Title = "Map Trailer"
                Dim currpath As String = GetConSet(1)

                OpenFileTrailer.InitialDirectory = currpath & "\Trailers"
                ' OpenFileTrailer is shared with AddSynopsis, which sets a text and document
                ' filter. Clearing Filter here shows all files again, whichever ran before.
                OpenFileTrailer.Filter = ""

                If OpenFileTrailer.ShowDialog() = DialogResult.OK Then
                    tbxTrailerPath.Text = OpenFileTrailer.FileName
                End If
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Browse for Trailer", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the actor list from VJ_RENTAL_ITEM_ACTORS for Rentl_ID. The list is cleared only when
    ''' rows come back, so with no stored actors any names already listed stay. Errors propagate to
    ''' the caller.
    ''' </summary>
    Private Sub LoadActors()

        Dim admActors As New OleDbDataAdapter("SELECT ACTORS_NAME FROM VJ_RENTAL_ITEM_ACTORS Where (RENTL_ID = ?)", VJDBConn)
        admActors.SelectCommand.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
        Dim ActorsSetTbl As New DataSet
        admActors.Fill(ActorsSetTbl)

        If ActorsSetTbl.Tables(0).Rows.Count > 0 Then
            lstViewActors.Items.Clear()

            For intX As Integer = 0 To ActorsSetTbl.Tables(0).Rows.Count - 1
                lstViewActors.Items.Add(ActorsSetTbl.Tables(0).Rows(intX).Item("ACTORS_NAME"))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the copy list for Rentl_ID. Column 0 shows the current title box text, not database
    ''' data. Subitems are added in the fixed order type, cost, income, tag, active flag, ITEM_ID,
    ''' which the double-click and remove handlers index into. Its callers here all report failures
    ''' through their own Try blocks.
    ''' </summary>
    Private Sub LoadItems()

        Dim admItems As New OleDbDataAdapter("SELECT * FROM VJ_RENTAL_ITEMS Where (RENTL_ID = ?)", VJDBConn)
        admItems.SelectCommand.Parameters.AddWithValue("@RENTL_ID", Rentl_ID)
        Dim ItemsSetTbl As New DataSet
        admItems.Fill(ItemsSetTbl)

        ' Clearing first keeps Items(intX) pointing at the row just added. Without it the index
        ' would address an older entry, and rows would pile up on each reload.
        lstviewRentalItems.Items.Clear()

        If ItemsSetTbl.Tables(0).Rows.Count > 0 Then

            For intX As Integer = 0 To ItemsSetTbl.Tables(0).Rows.Count() - 1

                lstviewRentalItems.Items.Add(tbxTitle.Text)
                lstviewRentalItems.Items(intX).ImageIndex = 0
                lstviewRentalItems.Items(intX).SubItems.Add(ItemsSetTbl.Tables(0).Rows(intX).Item("ITEM_TYPE"))
                lstviewRentalItems.Items(intX).SubItems.Add(FormatCurrency(ItemsSetTbl.Tables(0).Rows(intX).Item("ITEM_COST")))
                lstviewRentalItems.Items(intX).SubItems.Add(FormatCurrency(ItemsSetTbl.Tables(0).Rows(intX).Item("TOTAL_INCOME")))
                lstviewRentalItems.Items(intX).SubItems.Add(ItemsSetTbl.Tables(0).Rows(intX).Item("ITEM_REF"))
                lstviewRentalItems.Items(intX).SubItems.Add(ItemsSetTbl.Tables(0).Rows(intX).Item("ITEM_STATUS"))
                lstviewRentalItems.Items(intX).SubItems.Add(ItemsSetTbl.Tables(0).Rows(intX).Item("ITEM_ID"))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Public entry point that fills the form for RentalID. The LEFT OUTER JOIN lets a header
    ''' without a matching category still load, and NullHelper turns the null category name into
    ''' text. Actors and copies are then loaded by Rentl_ID, even when no header row was found.
    ''' </summary>
    Public Sub GetRentalItem(ByVal RentalID As String)

        Try
            Dim strConfigVar As String = GetConSet(1)

            Dim admRaM As New OleDbDataAdapter("SELECT VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, VJ_RENTAL_ITEM_HEADER.* FROM (VJ_RENTAL_ITEM_HEADER LEFT OUTER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) Where (RENTL_ID = ?)", VJDBConn)
            admRaM.SelectCommand.Parameters.AddWithValue("@RENTL_ID", RentalID)
            Dim RaMsSetTbl As New DataSet
            admRaM.Fill(RaMsSetTbl)

            If RaMsSetTbl.Tables(0).Rows.Count > 0 Then
                tbxTitle.Text = RaMsSetTbl.Tables(0).Rows(0).Item("TITLE")
                cmbItemCategory.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("RENTL_CATEGORY"))
                ' Each call appends ": " and the id to the caption, so two calls show the id
                ' twice.
                Me.Text = Me.Text & ": " & RentalID
                tbxDirector.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("DIRECTOR"))
                cmbGenre.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("GENRE"))
                tbxReleaseYear.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("REL_YEAR"))
                tbxRuntime.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("RUNTIME"))
                tbxTrailerPath.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("TRAILER_PATH"))
                tbxSynopsis.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("SYNOPSIS"))
                lblPhotoPath.Text = NullHelper(RaMsSetTbl.Tables(0).Rows(0).Item("COVER_PATH"))

                ' COVER_PATH is relative, so the base folder is prefixed. When that file is
                ' missing, including for an empty path, the placeholder image from Photos\System
                ' Photos is shown instead.
                If System.IO.File.Exists(strConfigVar & lblPhotoPath.Text) = True Then
                    LoadUnlockedPhoto(strConfigVar & lblPhotoPath.Text)
                Else
                    picCustPhoto.Image = Image.FromStream(IO.File.OpenRead(strConfigVar & "\Photos\System Photos\No Cover.png"))
                End If
            End If

            ' Runs after the header so that LoadItems can label each copy with the title just
            ' placed in tbxTitle.
            LoadActors()
            LoadItems()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading Rental Details", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Unlocks the header, actor, synopsis and copy fields and disables Edit, which puts the form
    ''' into the edit mode that AddTrailer tests for.
    ''' </summary>
    Private Sub EditRental()

        'Enable All Fields
        tbxTitle.Enabled = True
        tbxDirector.Enabled = True
        cmbItemCategory.Enabled = True
        cmbGenre.Enabled = True
        tbxRuntime.Enabled = True
        tbxReleaseYear.Enabled = True
        tbxActor.Enabled = True
        lstViewActors.Enabled = True
        cmdAddActor.Enabled = True
        cmdRemoveActor.Enabled = True
        cmdAdd.Enabled = True
        cmdMapTrailer.Enabled = True


        cmdSave.Enabled = True
        cmdMapCover.Enabled = True
        cmdEdit.Enabled = False

        cmbType.Enabled = True
        tbxCostPrice.Enabled = True
        tbxTotalIncome.Enabled = True
        tbxTagNo.Enabled = True

        tbxSynopsis.Enabled = True
        cmdRemove.Enabled = True
        cmdAdd.Enabled = True
        lstviewRentalItems.Enabled = True
        cmdSynopsis.Enabled = True

    End Sub

    ''' <summary>
    ''' Lets the user pick a text or Word file under Synopsis in the base folder. It puts the chosen
    ''' file's path, not its contents, into the synopsis box, which Save stores in SYNOPSIS.
    ''' </summary>
    Private Sub AddSynopsis()

        Try

            OpenFileTrailer.Title = "Map Synopsis"
            Dim currpath As String = GetConSet(1)

            OpenFileTrailer.InitialDirectory = currpath & "\Synopsis"
            ' The Filter format is description|patterns, with both extensions under one entry.
            OpenFileTrailer.Filter = "(Text Files;Word Documents)|*.txt;*.doc"

            If OpenFileTrailer.ShowDialog() = DialogResult.OK Then
                tbxSynopsis.Text = OpenFileTrailer.FileName
            End If


        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Adding Synopsis", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Enter remembers the box's number in tempval and empties the box for fresh typing.
    ''' Non-numeric text keeps the previous tempval, which is 0 until a number has been seen. Focus
    ''' runs Enter, Leave, Validating in that order, so an untouched 12.5 becomes empty, then "12.5"
    ''' again, then currency text.
    ''' </summary>
    Private Sub tbxCostPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Enter

        Try
            If IsNumeric(tbxCostPrice.Text) = True Then
                tempval = CDbl(tbxCostPrice.Text)
            End If
            tbxCostPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Cost Price", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the remembered number when the box is left empty or holds non-numeric text, so the
    ''' box is refilled as focus leaves.
    ''' </summary>
    Private Sub tbxCostPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Leave

        Try
            If tbxCostPrice.Text = "" Or IsNumeric(tbxCostPrice.Text) = False Then
                tbxCostPrice.Text = CStr(tempval)
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Cost Price", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reformats any numeric entry as currency as focus leaves. Non-numeric text is left as typed,
    ''' and e.Cancel is never set, so focus always moves on.
    ''' </summary>
    Private Sub tbxCostPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPrice.Validating

        Try
            If IsNumeric(tbxCostPrice.Text) = True Then
                tbxCostPrice.Text = FormatCurrency(tbxCostPrice.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Cost Price", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same currency formatting for the income box; e.Cancel is never set here either.
    ''' </summary>
    Private Sub tbxTotalIncome_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTotalIncome.Validating

        Try
            If IsNumeric(tbxTotalIncome.Text) = True Then
                tbxTotalIncome.Text = FormatCurrency(tbxTotalIncome.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Total Income", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxTotalIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Leave

        Try
            If tbxTotalIncome.Text = "" Or IsNumeric(tbxTotalIncome.Text) = False Then
                tbxTotalIncome.Text = CStr(tempIncome)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Total Income", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the cost box, the income box is emptied only when its text is numeric, so non-numeric
    ''' text stays visible on entry until Leave replaces it with tempIncome.
    ''' </summary>
    Private Sub tbxTotalIncome_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Enter

        Try
            If IsNumeric(tbxTotalIncome.Text) = True Then
                tempIncome = CDbl(tbxTotalIncome.Text)
                tbxTotalIncome.Text = ""
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Validating Total Income", Me.Name.ToString)
        End Try

    End Sub

#End Region

End Class
