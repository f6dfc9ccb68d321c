' A search form for rental items that hands the item the user picks to another form, chosen by
' TransType. The caller sets TransType before the form opens. Load sets the default search
' options. The Search and OK buttons then run GetRentals or GetDistinctRentals, which rebuild
' lstviewRentalItems with a fixed column order. AddItem reads that list by column index. Depending
' on TransType it checks and appends a reservation row to Reserve_Add, passes the tag to
' NewRentalTrans, appends a wishlist row to Wishlist_Add, or opens an edit form. Those column
' positions are the contract shared by every method here.
Imports gsmnustyle3
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Class frmRentals_FindItem

    ''' <summary>
    ''' Chooses both the query (cmdSearch_Click, cmdOK_Click) and the action (AddItem); the values
    ''' matched are "NewReservation", "NewRentalTrans", "AddWhishlistItem" and "EditRentalItem", and
    ''' any other value makes searching and adding do nothing.
    ''' </summary>
    Friend TransType As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " SubRoutines "
    ''' <summary>
    ''' Runs once when the form loads: styles the controls, applies the configured colours, then
    ''' selects the first entry of each search combo so cmbSearchBy.Text and cmbSearchType.Text
    ''' match a Case in the query builders.
    ''' </summary>
    Private Sub frmRentals_FindItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        'load the default combos
        cmbSearchBy.SelectedIndex = 0
        cmbSearchType.SelectedIndex = 0
        ' The default reservation date is one day after the current moment, for example loading at
        ' 15:00 on the 4th gives 15:00 on the 5th; only the date part is later used, as a "dd MMMM
        ' yyyy" string.
        dtpReserveDate.Value = DateAdd(DateInterval.Day, 1, Now)
    End Sub

    Private Sub frmRentals_FindItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads the config file in the application's startup folder and, only when EnableColourScheme
    ''' is set, restyles the toolbar, the font colour and the background blend; when the scheme is
    ''' off, the designer colours stay.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim ConfigForm As New clsConfigSettingClass
            ConfigForm.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The comparison is an exact, case-sensitive match on "TRUE", so a value such as
            ' "True" counts as off.
            If ConfigForm.MyGet("EnableColourScheme") = "TRUE" Then
                If ConfigForm.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(ConfigForm.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Dim ctrl As Control
                ' Only controls placed directly on BlendPanel1 get the font colour; controls
                ' nested inside its child containers keep their own.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(ConfigForm.MyGet("FontColour"))
                Next
                Dim BlendDir As String
                BlendDir = ConfigForm.MyGet("BlendDir")
                ' A BlendDir value other than the four names leaves the panel's current blend as
                ' it is.
                If BlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                End If
                Refresh()
            End If
        Catch Ex As Exception
            ' Any failure, such as an unparsable colour string, is reported through AppErrors and
            ' not rethrown, so the form still opens with whatever styling was applied before the
            ' error.
            AppErrors(Ex.Message, Ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the item search for reservations and new rental transactions, then rebuilds
    ''' lstviewRentalItems as columns 0 ITEM_TYPE, 1 TITLE, 2 ITEM_REF, 3 Active/In-Active and 4
    ''' ITEM_ID, the positions AddItem and WillItemBeAvailable depend on.
    ''' </summary>
    Private Sub GetRentals(ByVal Value As String, ByVal SearchType As String, ByVal SearchBy As String)
        Try
            Dim FieldToSearch As String
            ' Maps the combo text to a column name; only the column name is spliced into the SQL,
            ' and it comes from this fixed pair of choices.
            Select Case SearchBy
                Case "Title"
                    FieldToSearch = "VJ_RENTAL_ITEM_HEADER.TITLE"
                Case "Tag Number"
                    FieldToSearch = "VJ_RENTAL_ITEMS.ITEM_REF"
            End Select
            Dim CmdText As String
            Dim SearchValue As String
            ' Each search type differs only in the operator and in where the % wildcards go around
            ' the user's text; the user's text itself is always bound as a parameter.
            Select Case SearchType
                Case "Contains"
                    CmdText = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    ' For example, "star" searched with Contains becomes "%star%" and matches any
                    ' title with "star" anywhere in it.
                    SearchValue = "%" & Value & "%"
                Case "Equals"
                    CmdText = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " = ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = Value
                Case "Begins With"
                    CmdText = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = Value & "%"
                Case "Ends With"
                    CmdText = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = "%" & Value
            End Select
            Dim RentalAdapter As New OleDbDataAdapter(CmdText, VJDBConn)
            ' OleDb binds parameters by position, not name, so this value fills the single ? in
            ' the WHERE clause whatever it is called.
            RentalAdapter.SelectCommand.Parameters.AddWithValue("@SearchValue", SearchValue)
            Dim DsRentals As New DataSet
            RentalAdapter.Fill(DsRentals)
            'Check if there any rentals matching the description based on Empty row collection
            If DsRentals.Tables(0).Rows.Count > 0 Then
                ' The list is cleared only after the query succeeds, so if Fill throws, the
                ' previous results stay visible.
                lstviewRentalItems.Items.Clear()
                Dim CurRow As Integer
                For CurRow = 0 To DsRentals.Tables(0).Rows.Count - 1
                    ' The item's text is the ITEM_TYPE, with image 0; the sub-items are then
                    ' appended in the order that fixes columns 1 to 4.
                    lstviewRentalItems.Items.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_TYPE"))
                    lstviewRentalItems.Items(CurRow).ImageIndex = 0
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("TITLE"))
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_REF"))
                    ' ITEM_STATUS is compared with True, so it is read as a boolean flag and shown
                    ' as "Active" or "In-Active"; AddItem later tests this display text, not the
                    ' database value.
                    If DsRentals.Tables(0).Rows(CurRow).Item("ITEM_STATUS") = True Then
                        lstviewRentalItems.Items(CurRow).SubItems.Add("Active")
                    Else
                        lstviewRentalItems.Items(CurRow).SubItems.Add("In-Active")
                    End If
                    ' ITEM_ID goes into column 4; AddItem passes it to IsItemAdded, IsBooked and
                    ' WillItemBeAvailable and stores it in the reservation row.
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_ID"))
                Next
            Else
                lstviewRentalItems.Items.Clear()
                ' When nothing matches, a single placeholder row with image 1 and the message in
                ' column 1 is shown, and it has no columns 2 to 4.
                lstviewRentalItems.Items.Add(" ")
                lstviewRentalItems.Items(0).ImageIndex = 1
                lstviewRentalItems.Items(0).SubItems.Add("No Rentals Found!")
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rentals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same search as GetRentals, but it also selects the header's RENTL_ID and stores it as column
    ''' 5. The wishlist and edit paths need that column. The query has no DISTINCT, so each rental
    ''' item is still its own row.
    ''' </summary>
    Private Sub GetDistinctRentals(ByVal Value As String, ByVal SearchType As String, ByVal SearchBy As String)
        Try
            Dim FieldToSearch As String
            Select Case SearchBy
                Case "Title"
                    FieldToSearch = "VJ_RENTAL_ITEM_HEADER.TITLE"
                Case "Tag Number"
                    FieldToSearch = "VJ_RENTAL_ITEMS.ITEM_REF"
            End Select
            Dim CmdText As String
            Dim SearchValue As String
            Select Case SearchType
                Case "Contains"
                    CmdText = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE  " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = "%" & Value & "%"
                Case "Equals"
                    CmdText = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE  " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " = ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = Value
                Case "Begins With"
                    CmdText = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE  " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = Value & "%"
                Case "Ends With"
                    CmdText = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_TYPE  " _
                    & "FROM VJ_RENTAL_ITEMS INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " _
                    & "WHERE " & FieldToSearch & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    SearchValue = "%" & Value
            End Select
            Dim RentalAdapter As New OleDbDataAdapter(CmdText, VJDBConn)
            RentalAdapter.SelectCommand.Parameters.AddWithValue("@SearchValue", SearchValue)
            Dim DsRentals As New DataSet
            RentalAdapter.Fill(DsRentals)
            'Check if there any rentals matching the description based on Empty row collection
            If DsRentals.Tables(0).Rows.Count > 0 Then
                lstviewRentalItems.Items.Clear()
                Dim CurRow As Integer
                For CurRow = 0 To DsRentals.Tables(0).Rows.Count - 1
                    lstviewRentalItems.Items.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_TYPE"))
                    lstviewRentalItems.Items(CurRow).ImageIndex = 0
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("TITLE"))
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_REF"))
                    If DsRentals.Tables(0).Rows(CurRow).Item("ITEM_STATUS") = True Then
                        lstviewRentalItems.Items(CurRow).SubItems.Add("Active")
                    Else
                        lstviewRentalItems.Items(CurRow).SubItems.Add("In-Active")
                    End If
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("ITEM_ID"))
                    ' Column 5 exists only in this method's rows, which is why cmdSearch_Click and
                    ' cmdOK_Click send the wishlist and edit modes here.
                    lstviewRentalItems.Items(CurRow).SubItems.Add(DsRentals.Tables(0).Rows(CurRow).Item("RENTL_ID"))
                Next
            Else
                lstviewRentalItems.Items.Clear()
                lstviewRentalItems.Items.Add(" ")
                lstviewRentalItems.Items(0).ImageIndex = 1
                lstviewRentalItems.Items(0).SubItems.Add("No Rentals Found!")
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rentals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the first selected row of lstviewRentalItems according to TransType. Each branch
    ''' reads the columns laid down by the search that the same TransType ran.
    ''' </summary>
    Private Sub AddItem()
        WaitCursor()
        ' With nothing selected, focus goes back to the search box and a balloon tip on the list
        ' asks for a selection.
        If lstviewRentalItems.SelectedIndices.Count = 0 Then
            tbxSearchValue.Focus()
            BallonError("Video Junky: Reservations", "Please select an item", lstviewRentalItems)
        Else
            Select Case TransType
                Case "NewReservation"
                    With Reserve_Add
                        'perform reservation checks
                        If lstviewRentalItems.SelectedItems(0).SubItems(3).Text = "In-Active" Then
                            ' An item shown as In-Active is refused before any duplicate or
                            ' booking checks run.
                            MessageBox.Show("The rental item you selected is in-active, you cannot reserve this item.", "Video Junky: Reservations", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ElseIf IsItemAdded(lstviewRentalItems.SelectedItems(0).SubItems(4).Text, lstviewRentalItems.SelectedItems(0).SubItems(1).Text) = False AndAlso IsBooked(lstviewRentalItems.SelectedItems(0).SubItems(4).Text, Format(dtpReserveDate.Value, "dd MMMM yyyy"), lstviewRentalItems.SelectedItems(0).SubItems(1).Text) = False Then
                            ' The date goes in as a "dd MMMM yyyy" string and is converted to the
                            ' Date parameter, so the time of day from dtpReserveDate is dropped
                            ' before the due-date comparison.
                            If WillItemBeAvailable(lstviewRentalItems.SelectedItems(0).SubItems(4).Text, Format(dtpReserveDate.Value, "dd MMMM yyyy")) = True Then
                                ' The new reservation row is built as text ITEM_TYPE, then
                                ' ITEM_REF, TITLE, customer full name, date, tagged flag, ITEM_ID
                                ' and CustRef; IsItemAdded reads columns 2 and 6 of these rows.
                                .lstviewReservations.Items.Add(lstviewRentalItems.SelectedItems(0).Text)
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(lstviewRentalItems.SelectedItems(0).SubItems(2).Text)
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(lstviewRentalItems.SelectedItems(0).SubItems(1).Text)
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(.lblName.Text & " " & .lblSurname.Text)
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(Format(dtpReserveDate.Value, "dd MMMM yyyy"))
                                Dim Tagged As String
                                ' The tag checkbox is stored as the text "YES" or "NO".
                                If chbTagged.Checked = True Then Tagged = "YES" Else Tagged = "NO"
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(Tagged)
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(lstviewRentalItems.SelectedItems(0).SubItems(4).Text)
                                ' The customer reference comes from the Reserve_Add form itself,
                                ' so that form must have its customer loaded before items are
                                ' added.
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).SubItems.Add(CStr(.CustRef))
                                .lstviewReservations.Items(.lstviewReservations.Items.Count - 1).ImageIndex = 0
                                ' The label shows the running total of Reserve_Add's list, which
                                ' may include rows added before this form opened, for example "1
                                ' item added" and then "2 items added".
                                If .lstviewReservations.Items.Count = 1 Then
                                    lblAddItems.Text = CStr(.lstviewReservations.Items.Count) & " item added"
                                Else
                                    lblAddItems.Text = CStr(.lstviewReservations.Items.Count) & " items added"
                                End If
                            End If
                        End If
                    End With
                Case "NewRentalTrans"
                    With NewRentalTrans
                        ' For a new rental transaction only the ITEM_REF in column 2 is passed on;
                        ' no checks are made on this side.
                        .AddItem(lstviewRentalItems.SelectedItems(0).SubItems(2).Text)
                    End With
                Case "AddWhishlistItem"
                    With Wishlist_Add
                        ' Two duplicate checks run in turn: first a title already in
                        ' Wishlist_Add's unsaved list, then the RENTL_ID already saved on the
                        ' customer's wishlist in the database.
                        If IsRentalAddedToWishlist(lstviewRentalItems.SelectedItems(0).SubItems(1).Text) = True Then
                            MessageBox.Show("This item is already on the customers wishlist.", "Video Junky\", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            ' Column 5 is the RENTL_ID, present because the wishlist mode searches
                            ' through GetDistinctRentals.
                            If IsRentalOnWishlist(lstviewRentalItems.SelectedItems(0).SubItems(5).Text) = True Then
                                MessageBox.Show("This item is already on the customers wishlist.", "Video Junky\", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                .lstviewWishlist.Items.Add(lstviewRentalItems.SelectedItems(0).Text)
                                .lstviewWishlist.Items(.lstviewWishlist.Items.Count - 1).SubItems.Add(lstviewRentalItems.SelectedItems(0).SubItems(1).Text)
                                .lstviewWishlist.Items(.lstviewWishlist.Items.Count - 1).SubItems.Add(lstviewRentalItems.SelectedItems(0).SubItems(5).Text)
                                ' Wishlist rows are text ITEM_TYPE, then title, RENTL_ID and a
                                ' blank fourth column; IsRentalAddedToWishlist matches on column
                                ' 1.
                                .lstviewWishlist.Items(.lstviewWishlist.Items.Count - 1).SubItems.Add(" ")
                                .lstviewWishlist.Items(.lstviewWishlist.Items.Count - 1).ImageIndex = 0
                            End If
                            ' The count label is updated only when a row was actually added, since
                            ' both duplicate cases leave through Exit Sub.
                            If .lstviewWishlist.Items.Count = 1 Then
                                lblAddItems.Text = CStr(.lstviewWishlist.Items.Count) & " item added"
                            Else
                                lblAddItems.Text = CStr(.lstviewWishlist.Items.Count) & " items added"
                            End If
                        End If
                    End With
                Case "EditRentalItem"
                    ' A new edit form is opened for each call, as an MDI child of MainForm;
                    ' categories are loaded before the rental record.
                    Dim EditRental As New frmRentals_Edit_Rental
                    With EditRental
                        .MdiParent = MainForm
                        ' RENTL_ID is column 5, which only GetDistinctRentals fills.
                        .Rentl_ID = lstviewRentalItems.SelectedItems(0).SubItems(5).Text
                        .GetCategories()
                        .GetRentalItem(.Rentl_ID)
                        .Show()
                    End With
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any row already in Wishlist_Add's list has the same title in column 1, and
    ''' False for an empty list; the match is exact and case-sensitive.
    ''' </summary>
    Private Function IsRentalAddedToWishlist(ByVal Title As String) As Boolean
        IsRentalAddedToWishlist = False
        Dim ItmCount As Integer
        With Wishlist_Add
            For ItmCount = 0 To .lstviewWishlist.Items.Count - 1
                'This check is to see whether an item has already been added to the wishlist
                If Title = .lstviewWishlist.Items(ItmCount).SubItems(1).Text Then
                    IsRentalAddedToWishlist = True
                    Exit Function
                Else
                    IsRentalAddedToWishlist = False
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Returns True unless the item is currently out and due back after the requested date, in
    ''' which case a balloon tip gives the due date and False is returned.
    ''' </summary>
    Private Function WillItemBeAvailable(ByRef ItemID As Integer, ByVal ReserveDate As Date) As Boolean
        Try
            Dim DueBackDate As Date
            Dim CmdText As String
            ' The item id is placed straight into the SQL text, and only rows with status 'OUT'
            ' count, so returned items never block a reservation.
            CmdText = "SELECT VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE " _
                & " FROM VJ_RENTAL_TRANS_ITEMS " _
                & " WHERE ( VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & ItemID & " ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )"
            Dim ReservationsAdapter As New OleDbDataAdapter(CmdText, VJDBConn)
            Dim DsRentedItems As New DataSet
            ReservationsAdapter.Fill(DsRentedItems)
            'Check if there any bookings matching the description based on Empty row collection
            If DsRentedItems.Tables(0).Rows.Count > 0 Then
                ' Only the first OUT row's due date is compared; if several rows matched, which
                ' one is first depends on the database, since the query has no ORDER BY.
                DueBackDate = CDate(DsRentedItems.Tables(0).Rows(0).Item("RENTL_DUE_DTE"))
                ' For example, due back 12 May and reserved for 12 May returns True, while a
                ' reservation for 11 May returns False.
                If ReserveDate >= DueBackDate Then
                    WillItemBeAvailable = True
                    Exit Function
                Else
                    BallonError("Video Junky: Reservations", "This Item will not be available. It's due back on the " & Format(DueBackDate, "dd MMMM yyyy") & ".", lstviewRentalItems)
                    WillItemBeAvailable = False
                    Exit Function
                End If
            Else
                WillItemBeAvailable = True
            End If
        Catch ex As Exception
            ' After an error the function ends without setting its result, so it returns the
            ' Boolean default False and AddItem adds nothing.
            AppErrors(ex.Message, ex.Source.ToString, "Checking if the rental will be available", Me.Name.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Uses the designer-built booking adapter, with parameter 0 as the item id and parameter 1 as
    ''' the date text. It returns True and names the first customer found when any reservation row
    ''' comes back.
    ''' </summary>
    Private Function IsBooked(ByVal ItemId As Long, ByVal BookingDate As String, ByVal Title As String) As Boolean
        'Always assume New data in datatable
        Dim RET_DS As New DataSet
        'Ensure Connection is working
        OleDbDA_BookingCheck.SelectCommand.Connection = VJDBConn
        ' The date is bound as a wide-character string in the same "dd MMMM yyyy" text that
        ' AddItem builds, so the match depends on the stored dates having that same form.
        OleDbSelectCommand1.Parameters(1).OleDbType = OleDbType.VarWChar
        OleDbSelectCommand1.Parameters(0).Value = ItemId
        OleDbSelectCommand1.Parameters(1).Value = BookingDate
        OleDbDA_BookingCheck.Fill(RET_DS)

        'CHECK IF THERE ARE ANY RESERVATIONS
        If RET_DS.Tables(0).Rows.Count > 0 Then
            ' Only the first matching reservation's customer is shown, even when more than one row
            ' is returned.
            MessageBox.Show("This item, " & Title & ", is already reserved for the " & BookingDate & vbCrLf & "by " & RET_DS.Tables(0).Rows(0).Item("CUST_NAME") & " " & RET_DS.Tables(0).Rows(0).Item("CUST_SURNAME"), "Item reserved", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Scans the rows already in Reserve_Add and returns True, after an error message, on the first
    ''' row whose ITEM_ID (column 6) or title (column 2) matches. This means a second copy of the
    ''' same title is refused even with a different item id.
    ''' </summary>
    Private Function IsItemAdded(ByVal ItemId As Long, ByVal Title As String) As Boolean
        IsItemAdded = False
        Dim ItmCount As Integer
        With Reserve_Add
            For ItmCount = 0 To .lstviewReservations.Items.Count - 1
                'This check is to see whether an item has already been added to the reservation
                If ItemId = CInt(.lstviewReservations.Items(ItmCount).SubItems(6).Text) Then
                    ' The id check runs before the title check on each row, so a row matching both
                    ' shows only the "item" message.
                    MessageBox.Show("This item is already added!", "Video Junky: Reservations", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    IsItemAdded = True
                    Exit Function
                Else
                    IsItemAdded = False
                End If
                If Title = .lstviewReservations.Items(ItmCount).SubItems(2).Text Then
                    MessageBox.Show("This title is already added!", "Video Junky: Reservations", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    IsItemAdded = True
                    Exit Function
                Else
                    IsItemAdded = False
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Checks the RENTL_ID in column 2 of Wishlist_Add's rows, skipping rows where that column is
    ''' empty, and warns on the first match.
    ''' </summary>
    Private Function IsRentalAdded(ByVal RentalId As Long) As Boolean
        IsRentalAdded = False
        Dim ItmCount As Integer
        With Wishlist_Add
            For ItmCount = 0 To .lstviewWishlist.Items.Count - 1
                If .lstviewWishlist.Items(ItmCount).SubItems(2).Text <> "" Then
                    If RentalId = CInt(.lstviewWishlist.Items(ItmCount).SubItems(2).Text) Then
                        MessageBox.Show("This item is already added!", "Video Junky: Wishlist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        IsRentalAdded = True
                        Exit Function
                    Else
                        IsRentalAdded = False
                    End If
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Counts saved wishlist rows for Wishlist_Add's current customer and this RENTL_ID, and
    ''' returns True when there is at least one.
    ''' </summary>
    Private Function IsRentalOnWishlist(ByVal RentalID As String) As Boolean
        If RentalID <> "" Then
            ' The customer reference is concatenated into the SQL while the rental id is bound to
            ' the ? placeholder.
            Dim CommandText As String = "SELECT COUNT(RENTL_ID) as CountNum FROM VJ_CUST_WISHLISTS WHERE (CUST_REF = " & Wishlist_Add.CustRef & ") AND (RENTL_ID = ? )"
            Dim cmd As New OleDbCommand(CommandText, VJDBConn)
            cmd.Parameters.AddWithValue("@RentalID", CInt(RentalID))
            ' ExecuteScalar, unlike the adapter Fill calls elsewhere in this form, needs VJDBConn
            ' to be open already.
            Dim RecNo As Integer = CInt(cmd.ExecuteScalar())
            If RecNo > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            ' An empty RENTL_ID leaves the function without a value, which returns the Boolean
            ' default False, so it is treated as not on the wishlist.
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Closes the form; items already passed to Reserve_Add, Wishlist_Add or NewRentalTrans stay in
    ''' those forms.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the search text and the result list but keeps the search options, the reservation
    ''' date and the tag checkbox.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        Try
            WaitCursor()

            tbxSearchValue.Text = ""
            lstviewRentalItems.Items.Clear()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Cancel", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The button and a double-click on the list share AddItem, and both report any error through
    ''' AppErrors.
    ''' </summary>
    Private Sub cmdAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem.Click
        Try
            AddItem()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Rentals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a result adds it just like the Add button, so a fast user can add several
    ''' items without leaving the list.
    ''' </summary>
    Private Sub lstviewRentalItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentalItems.DoubleClick
        WaitCursor()
        Try
            AddItem()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Rentals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' An empty search box is refused with a balloon tip; otherwise TransType chooses the query, so
    ''' the result columns fit what AddItem will read.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        WaitCursor()
        Try
            If tbxSearchValue.Text = "" Then
                tbxSearchValue.Focus()
                BallonError("Missing Infomation", "Please enter the the serch keyword", tbxSearchValue)
                Exit Sub
            Else
                ' The reservation and rental modes need only columns 0 to 4, while the wishlist
                ' and edit modes need the RENTL_ID column that only GetDistinctRentals adds.
                Select Case TransType
                    Case "NewReservation"
                        GetRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                    Case "NewRentalTrans"
                        GetRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                    Case "AddWhishlistItem", "EditRentalItem"
                        GetDistinctRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                End Select
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Search Rentals", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        WaitCursor()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same validation and routing as cmdSearch_Click, so either button runs the search.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        WaitCursor()
        Try
            If tbxSearchValue.Text = "" Then
                tbxSearchValue.Focus()
                BallonError("Missing Infomation", "Please enter the the serch keyword", tbxSearchValue)
                Exit Sub
            Else
                Select Case TransType
                    Case "NewReservation"
                        GetRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                    Case "NewRentalTrans"
                        GetRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                    Case "AddWhishlistItem", "EditRentalItem"
                        GetDistinctRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
                End Select
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Search Rentals", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The Down arrow moves focus from the search box into the result list for keyboard selection.
    ''' </summary>
    Private Sub tbxSearchValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxSearchValue.KeyDown
        If e.KeyCode = Keys.Down Then
            lstviewRentalItems.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The Left arrow returns focus to the search box with its text selected, so typing replaces
    ''' the previous search term.
    ''' </summary>
    Private Sub lstviewRentalItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstviewRentalItems.KeyDown
        If e.KeyCode = Keys.Left Then
            tbxSearchValue.Focus()
            tbxSearchValue.SelectAll()
        End If
    End Sub
#End Region
End Class
