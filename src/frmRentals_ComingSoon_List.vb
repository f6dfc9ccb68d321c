' Lists upcoming rental titles with their category names, ordered by release date, and lets the
' user delete them, open one for editing, turn one into a new rental item, or add one to the
' wishlist form held by SubMain. On load the form styles itself from the config file and then
' fills the list view. Each row keeps the category id and CS_ID in sub-items 4 and 5, and the
' edit, create-rental and wishlist paths read them back by position. TransType, set by the caller,
' decides what a double-click or the Add button does, and deleting or refreshing rebuilds the
' whole list from the database.
Option Explicit On 
Imports System.ComponentModel
Imports VbPowerPack

Public Class frmRentals_ComingSoon_List

    ''' <summary>
    ''' Read only by OK: "EditComingSoonList" opens the edit form and "AddWhishlistItem" (spelled
    ''' that way) adds to the wishlist; any other value, including Nothing, makes OK do nothing. It
    ''' must be set before the user double-clicks or presses Add.
    ''' </summary>
    Friend TransType As String

    Private Sub frmRentals_ComingSoon_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        ' The colour scheme is applied before the list is loaded, so a failure in styling is
        ' reported but the list still loads.
        SetColourScheme()

        LoadComingSoonList()
    End Sub
    Private Sub frmRentals_ComingSoon_List_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub


    ''' <summary>
    ''' Reads keys from Video_Junky.config in the startup folder, and changes nothing unless
    ''' EnableColourScheme is exactly "TRUE" (a case-sensitive string compare). A colour string that
    ''' ColorTranslator cannot parse throws, and the catch reports it, leaving any styling done
    ''' before that point in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim cls As New clsConfigSettingClass

            cls.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky.config"

            'CHECK IF THE USER HAS ACTIVATED THE COLOUR SCHEME SETTINGS
            If cls.MyGet("EnableColourScheme") = "TRUE" Then
                'BACKGROUND COLORS
                If cls.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(cls.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Dim thisCntrl As Control


                ' Only the direct child controls of BlendPanel1 get the font colour; controls
                ' nested inside them are not visited.
                For Each thisCntrl In Me.BlendPanel1.Controls
                    thisCntrl.ForeColor = ColorTranslator.FromHtml(cls.MyGet("FontColour"))
                Next

                'SET THE DIRECTION
                Select Case cls.MyGet("BlendDir")
                    ' A BlendDir value that matches none of the four names leaves the panel's
                    ' existing blend unchanged.
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                End Select
                ' Repaints so the new blend and colours show at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and refills the list. The inner join drops any coming-soon row whose CATEGORY_ID has
    ''' no matching category. Columns end up as 0 title, 1 category name, 2 genre, 3 release date, 4
    ''' category id, 5 CS_ID, and other methods index them by these numbers.
    ''' </summary>
    Friend Sub LoadComingSoonList()
        Call WaitCursor()
        Try
            Me.lstviewRentals.Items.Clear()
            Dim vjSql As String = "SELECT VJ_RENTAL_COMMING_SOON.*, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
            " FROM VJ_RENTAL_CATEGORIES INNER JOIN VJ_RENTAL_COMMING_SOON " & _
            "ON VJ_RENTAL_CATEGORIES.CATEGORY_ID = VJ_RENTAL_COMMING_SOON.CATEGORY_ID " & _
            " ORDER BY RELEASE_DTE"

            Dim vjData As New OleDb.OleDbDataAdapter(vjSql, VJDBConn)
            Dim vjds As New DataSet
            vjData.Fill(vjds)

            Dim counter As Integer
            If vjds.Tables(0).Rows.Count > 0 Then

                For counter = 0 To vjds.Tables(0).Rows.Count - 1
                    ' Because the list was just cleared, each new item's index equals counter,
                    ' which is what the following SubItems lines rely on.
                    Me.lstviewRentals.Items.Add(NullHelper(vjds.Tables(0).Rows(counter).Item("TITLE")))
                    Me.lstviewRentals.Items.Item(counter).SubItems.Add(vjds.Tables(0).Rows(counter).Item("RENTL_CATEGORY"))
                    Me.lstviewRentals.Items.Item(counter).SubItems.Add(NullHelper(vjds.Tables(0).Rows(counter).Item("GENRE")))
                    ' The date is shown with the full month name; the edit paths parse this text
                    ' back with CDate, so the format must stay readable under the current culture.
                    Me.lstviewRentals.Items.Item(counter).SubItems.Add(Format(vjds.Tables(0).Rows(counter).Item("RELEASE_DTE"), "dd MMMM yyyy"))
                    Me.lstviewRentals.Items.Item(counter).SubItems.Add(vjds.Tables(0).Rows(counter).Item("CATEGORY_ID"))
                    Me.lstviewRentals.Items.Item(counter).SubItems.Add(vjds.Tables(0).Rows(counter).Item("CS_ID"))
                    Me.lstviewRentals.Items.Item(counter).ImageIndex = 0
                Next

            Else
                ' This placeholder row has no sub-items; the wishlist path checks SubItems.Count >
                ' 5 to skip it.
                Me.lstviewRentals.Items.Add("No Items found")
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading list", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Asks for one confirmation covering all selected rows, then deletes by title, so every
    ''' coming-soon row sharing a selected title is removed, not only the selected one. The list is
    ''' rebuilt afterwards.
    ''' </summary>
    Private Sub DeleteItems()
        Call WaitCursor()
        Try
            If Me.lstviewRentals.SelectedItems.Count > 0 Then
                Dim Result As DialogResult
                Result = MessageBox.Show("Are you sure you want to delete this item(s)?", "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Result = DialogResult.Yes Then
                    Dim counter As Integer
                    Dim DelCmd As OleDb.OleDbCommand
                    Dim Rows As Integer
                    ' The list is not reloaded until the loop ends, so the selected-item indices
                    ' stay valid while deleting.
                    For counter = 0 To Me.lstviewRentals.SelectedItems.Count - 1
                        Dim vjSql As String = "DELETE FROM VJ_RENTAL_COMMING_SOON WHERE TITLE = ?"
                        DelCmd = New OleDb.OleDbCommand(vjSql, VJDBConn)
                        DelCmd.Parameters.AddWithValue("@TITLE", Me.lstviewRentals.SelectedItems.Item(counter).Text)
                        Rows = DelCmd.ExecuteNonQuery
                    Next

                    LoadComingSoonList()
                End If
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Deleting Items", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub


    ''' <summary>
    ''' Scans the wishlist form's list view, comparing Title with sub-item 1, where OK places the
    ''' title. On the first match it shows the error message itself and returns True; an empty
    ''' wishlist returns False.
    ''' </summary>
    Private Function IsRentalAdded(ByVal Title As String) As Boolean
        Dim Result As Boolean = False
        With SubMain.Wishlist_Add
            Dim counter As Integer
            For counter = 0 To .lstviewWishlist.Items.Count - 1
                If Title = .lstviewWishlist.Items(counter).SubItems.Item(1).Text Then
                    MessageBox.Show("This item is already added!", "Video Junky: Wishlist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Result = True
                    Return Result
                Else
                    Result = False
                End If
            Next
        End With
        Return Result
    End Function

    ''' <summary>
    ''' Counts rows in VJ_CUST_WISHLISTS for the wishlist form's CustRef that have this title; one
    ''' or more means the customer already has it saved in the database, as opposed to only in the
    ''' unsaved list.
    ''' </summary>
    Private Function IsRentalOnWishlist(ByVal Title As String) As Boolean
        Dim CountNum As Integer
        Dim vjCmd As New OleDb.OleDbCommand("SELECT COUNT(Title) as CountNum FROM VJ_CUST_WISHLISTS WHERE (CUST_REF = " & SubMain.Wishlist_Add.CustRef & ") AND (Title = ? )", SubMain.VJDBConn)
        vjCmd.Parameters.AddWithValue("@Title", Title)
        CountNum = CInt(vjCmd.ExecuteScalar)
        If CountNum > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts coming-soon rows with this CS_ID for the wishlist customer. CInt throws if CS_ID is
    ''' not numeric.
    ''' </summary>
    Private Function IsComingSoonOnWishlist(ByVal CS_ID As String) As Boolean
        Dim CountNum As Integer
        Dim vjCmd As New OleDb.OleDbCommand("SELECT COUNT(CS_ID) as CountNum FROM VJ_RENTAL_COMMING_SOON WHERE (CUST_REF = " & SubMain.Wishlist_Add.CustRef & ") AND (CS_ID = ? )", SubMain.VJDBConn)
        vjCmd.Parameters.AddWithValue("@CS_ID", CInt(CS_ID))
        CountNum = CInt(vjCmd.ExecuteScalar)
        If CountNum > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Shared by double-click and the Add button; the action depends on TransType. Errors are
    ''' reported through AppErrors and the cursor is always restored.
    ''' </summary>
    Private Sub OK()
        Call WaitCursor()
        Try

            Select Case TransType
                Case "EditComingSoonList"
                    If Me.lstviewRentals.SelectedItems.Count > 0 Then
                        Dim frmNewCs As New frmRentals_ComingSoon_ViewEdit
                        With frmNewCs
                            .MdiParent = SubMain.MainForm
                            .LoadRentalTypeList()
                            .GetCategories()

                            .tbxTitle.Text = Me.lstviewRentals.SelectedItems(0).Text
                            .cmbGenre.Text = Me.lstviewRentals.SelectedItems(0).SubItems(2).Text
                            ' Sub-item 4 holds CATEGORY_ID, so the combo is selected by value
                            ' rather than by its displayed name.
                            .cmbItemCategory.SelectedValue = CLng(Me.lstviewRentals.SelectedItems(0).SubItems(4).Text)
                            ' Turns the formatted date text from column 3 back into a date for the
                            ' calendar.
                            .mntCalReleaseDate.SelectionStart = CDate(Me.lstviewRentals.SelectedItems(0).SubItems(3).Text)

                            ' Passing CS_ID lets the edit form know which coming-soon row it works
                            ' on.
                            .CS_ID = Me.lstviewRentals.SelectedItems(0).SubItems(5).Text
                            .Show()
                        End With
                    End If
                Case "AddWhishlistItem"
                    ' Requiring more than five sub-items excludes the "No Items found" row, which
                    ' has none.
                    If Me.lstviewRentals.SelectedItems.Count > 0 AndAlso Me.lstviewRentals.SelectedItems(0).SubItems.Count > 5 Then
                        With SubMain.Wishlist_Add
                            ' Nothing to do when true, because IsRentalAdded has already shown the
                            ' message.
                            If IsRentalAdded(Me.lstviewRentals.SelectedItems(0).Text) = True Then
                            Else

                                If IsRentalOnWishlist(Me.lstviewRentals.SelectedItems(0).Text) = True Then
                                    MessageBox.Show("This rental is already on this customers wishlist.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Else

                                    ' New wishlist rows get "DVD" in column 0, the title in 1, a
                                    ' blank in 2 and the CS_ID in 3. Each add appends at the end,
                                    ' so Count - 1 addresses the row just created.
                                    .lstviewWishlist.Items.Add("DVD")
                                    .lstviewWishlist.Items.Item(.lstviewWishlist.Items.Count - 1).SubItems.Add(Me.lstviewRentals.SelectedItems(0).Text)
                                    .lstviewWishlist.Items.Item(.lstviewWishlist.Items.Count - 1).SubItems.Add(" ")
                                    .lstviewWishlist.Items.Item(.lstviewWishlist.Items.Count - 1).SubItems.Add(Me.lstviewRentals.SelectedItems(0).SubItems(5).Text)

                                    .lstviewWishlist.Items.Item(.lstviewWishlist.Items.Count - 1).ImageIndex = 0

                                End If
                            End If
                        End With
                    End If
            End Select
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Editing Item", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        DeleteItems()
    End Sub

    ''' <summary>
    ''' Opens the edit form for the first selected row, whatever TransType holds, using the same
    ''' column positions as OK.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Call WaitCursor()
        Try
            If Me.lstviewRentals.SelectedItems.Count > 0 Then
                Dim frmNewCs As New frmRentals_ComingSoon_ViewEdit
                With frmNewCs
                    .MdiParent = SubMain.MainForm
                    .LoadRentalTypeList()
                    .GetCategories()

                    .tbxTitle.Text = Me.lstviewRentals.SelectedItems(0).Text
                    .cmbGenre.Text = Me.lstviewRentals.SelectedItems(0).SubItems(2).Text
                    .cmbItemCategory.SelectedValue = CLng(Me.lstviewRentals.SelectedItems(0).SubItems(4).Text)
                    .mntCalReleaseDate.SelectionStart = CDate(Me.lstviewRentals.SelectedItems(0).SubItems(3).Text)

                    .CS_ID = Me.lstviewRentals.SelectedItems(0).SubItems(5).Text
                    .Show()

                End With
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Editing Item", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub lstviewRentals_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentals.DoubleClick
        OK()
    End Sub

    Private Sub cmdAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem.Click
        OK()
    End Sub

    ''' <summary>
    ''' Prefills a new rental item from the first selected row: title, genre, category by id and
    ''' CS_ID, with cost and income set to zero. The release date is not passed.
    ''' </summary>
    Private Sub cmdCreateRental_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateRental.Click
        Call WaitCursor()
        Try
            If Me.lstviewRentals.SelectedItems.Count > 0 Then
                Dim frmAdd As New frmRentals_Add_Item
                With frmAdd
                    .LoadRentalTypeList()
                    .GetCategories()

                    .tbxTitle.Text = Me.lstviewRentals.SelectedItems(0).Text
                    .cmbGenre.Text = Me.lstviewRentals.SelectedItems(0).SubItems(2).Text
                    .cmbItemCategory.SelectedValue = CLng(Me.lstviewRentals.SelectedItems(0).SubItems(4).Text)

                    .CS_ID = Me.lstviewRentals.SelectedItems(0).SubItems(5).Text
                    ' FormatCurrency(0, 2) gives zero in the local currency format with two
                    ' decimal places.
                    .tbxCostPrice.Text = FormatCurrency(0, 2)
                    .tbxTotalIncome.Text = FormatCurrency(0, 2)
                    .MdiParent = SubMain.MainForm
                    .Show()

                End With
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Editing Item", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the database, picking up changes saved from the edit or add forms.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        LoadComingSoonList()
    End Sub
End Class
