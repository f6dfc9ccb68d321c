' Lists reservations whose status is RESERVED in a list view, either all of them or those for one
' chosen date, and lets the user tag or un-tag them as ready, delete them, swap a tag number,
' print the list in pages or preview it as a Crystal report. LoadAllItems and LoadByDate build
' every row with a fixed column order: type, ref, title, date text, customer name, cell number,
' item ID, customer ref, rental status, then the tagged text. Deleting, tagging, un-tagging,
' swapping and printing read those columns back by position, so that order is a contract shared
' across the form. The delete, tag and un-tag actions end by calling LoadReserveList, and so does
' the Activated event, so the list is re-queried whenever the form regains focus. Database work
' runs on the shared connection SubMain.VJDBConn, which is assigned to the designer's adapters and
' commands before each use. Failures are passed to SubMain.AppErrors instead of being thrown on.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Partial Public Class frmReservations_Edit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "preDefined"


    ''' <summary>
    ''' Order matters here: the colour scheme and the menu are set up first, and the date-filter
    ''' adapter is given its connection before LoadReserveList can call LoadByDate.
    ''' </summary>
    Private Sub frmReservations_Edit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ''Set Colour Scheme
        Me.SetColourScheme()

        ' Without this the first LoadByDate would run an adapter that has no connection.
        Me.OleDbDA_FilterDate.SelectCommand.Connection = SubMain.VJDBConn

        ''Create grid Menu
        Me.CreateGridMenu()

        Me.LoadReserveList()
    End Sub

    Private Sub frmReservations_Edit_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Activated fires on the first show and again each time a message box or a modal dialog from
    ''' this form closes, so the list is rebuilt from the database after every such return.
    ''' </summary>
    Private Sub frmReservations_Edit_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        LoadReserveList()
    End Sub

#End Region

#Region "Self defined"

#Region "Color Scheme"
    ''' <summary>
    ''' Reads settings from the config file next to the executable and applies them only when
    ''' EnableColourScheme equals "TRUE"; otherwise the designer's colours stay as they are.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try

            Dim ConfigFile As New clsConfigSettingClass
            ConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If ConfigFile.MyGet("EnableColourScheme") = "TRUE" Then

                If ConfigFile.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' Colour values are parsed by ColorTranslator.FromHtml, so they must be
                    ' HTML-style colours; a value it cannot parse throws, and the Catch below
                    ' skips the rest of the scheme.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(ConfigFile.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour; controls nested
                ' inside those children keep their own.
                For Each InterfaceItem As Control In Me.BlendPanel1.Controls
                    InterfaceItem.ForeColor = ColorTranslator.FromHtml(ConfigFile.MyGet("FontColour"))
                Next

                Dim BlendDir As String
                BlendDir = ConfigFile.MyGet("BlendDir")
                ' Any BlendDir other than these four names, including an empty value, leaves the
                ' panel's current blend in place.
                If BlendDir = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(ConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigFile.MyGet("EndColour")))
                End If

                ' Repaints at once so the new colours show without waiting for the next paint.
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Loading Lists"
    ''' <summary>
    ''' Rebuilds the list from one fixed query that joins each reservation to its customer, rental
    ''' item and item header, keeps only RESERVED rows and sorts them by reserve date. Because the
    ''' joins are inner joins, a reservation that lacks a matching customer, item or header row is
    ''' not listed.
    ''' </summary>
    Friend Sub LoadAllItems()
        SubMain.WaitCursor()
        Try
            Me.lstviewReservations.Items.Clear()
            Dim RentQuery As String
            RentQuery = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS , VJ_RESERVATIONS.TAGGED " & _
            " FROM ((VJ_RESERVATIONS INNER JOIN VJ_CUSTOMERS ON VJ_RESERVATIONS.CUST_REF = VJ_CUSTOMERS.CUST_REF) INNER JOIN VJ_RENTAL_ITEMS ON VJ_RESERVATIONS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) INNER JOIN VJ_RENTAL_ITEM_HEADER ON VJ_RENTAL_ITEMS.RENTL_ID = VJ_RENTAL_ITEM_HEADER.RENTL_ID " & _
            " WHERE (VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED' ) ORDER BY VJ_RESERVATIONS.RESERVE_DTE"

            Dim Adapter As New OleDbDataAdapter(RentQuery, SubMain.VJDBConn)
            Dim SelectedPays As New DataSet

            Adapter.Fill(SelectedPays)
            ' With no rows the list is simply left empty after the Clear above.
            If SelectedPays.Tables(0).Rows.Count > 0 Then
                Dim Index As Integer
                Dim Tagged As String
                For Index = 0 To SelectedPays.Tables(0).Rows.Count - 1
                    ' Items(Index) below refers to the item just added, because the list was
                    ' cleared first and one item is added per row.
                    Me.lstviewReservations.Items.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_TYPE"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_REF"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("TITLE"))
                    ' The date becomes text of the form two-digit day, full month name and
                    ' four-digit year; tagging, un-tagging and deleting send this same text back
                    ' as the date parameter, and ChangeTagNo parses it with CDate.
                    Me.lstviewReservations.Items(Index).SubItems.Add(Format(SelectedPays.Tables(0).Rows(Index).Item("RESERVE_DTE"), "dd MMMM yyyy"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("CUST_NAME") & " " & SelectedPays.Tables(0).Rows(Index).Item("CUST_SURNAME"))
                    ' Only the cell number goes through SubMain.NullHelper; the other columns are
                    ' added as read.
                    Me.lstviewReservations.Items(Index).SubItems.Add(SubMain.NullHelper(SelectedPays.Tables(0).Rows(Index).Item("CUST_CELL_TEL")))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_ID"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("CUST_REF"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_RENTL_STATUS"))
                    ' State image 5 marks a tagged row and 4 an untagged one; ChangeTagNo reads
                    ' StateImageIndex 5 back to know whether a row is tagged.
                    If SelectedPays.Tables(0).Rows(Index).Item("TAGGED") = True Then
                        Tagged = "YES"
                        Me.lstviewReservations.Items(Index).ImageIndex = 0
                        Me.lstviewReservations.Items(Index).StateImageIndex = 5

                    Else
                        Tagged = "NO"
                        Me.lstviewReservations.Items(Index).ImageIndex = 0
                        Me.lstviewReservations.Items(Index).StateImageIndex = 4
                    End If
                    ' The tagged text is added last, after the rental status.
                    Me.lstviewReservations.Items(Index).SubItems.Add(Tagged)
                Next Index
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Reservations", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds rows the same way as LoadAllItems, but the rows come from the designer adapter
    ''' OleDbDA_FilterDate, whose first parameter receives the date as text.
    ''' </summary>
    Private Sub LoadByDate(ByVal DateValue As String)
        SubMain.WaitCursor()
        Try
            Me.lstviewReservations.Items.Clear()
            ' The parameter is forced to a wide string type so the formatted date text is passed
            ' as a string rather than a date value.
            Me.OleDbDA_FilterDate.SelectCommand.Parameters(0).OleDbType = OleDbType.VarWChar
            Me.OleDbDA_FilterDate.SelectCommand.Parameters(0).Value = DateValue

            Dim SelectedPays As New DataSet
            Me.OleDbDA_FilterDate.Fill(SelectedPays)
            If SelectedPays.Tables(0).Rows.Count > 0 Then
                Dim Index As Integer

                Dim Tagged As String
                For Index = 0 To SelectedPays.Tables(0).Rows.Count - 1


                    ' The column order here must stay the same as in LoadAllItems, since the
                    ' actions and the printing read columns by position.
                    Me.lstviewReservations.Items.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_TYPE"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_REF"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("TITLE"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(Format(SelectedPays.Tables(0).Rows(Index).Item("RESERVE_DTE"), "dd MMMM yyyy"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("CUST_NAME") & " " & SelectedPays.Tables(0).Rows(Index).Item("CUST_SURNAME"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SubMain.NullHelper(SelectedPays.Tables(0).Rows(Index).Item("CUST_CELL_TEL")))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_ID"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("CUST_REF"))
                    Me.lstviewReservations.Items(Index).SubItems.Add(SelectedPays.Tables(0).Rows(Index).Item("ITEM_RENTL_STATUS"))

                    If SelectedPays.Tables(0).Rows(Index).Item("TAGGED") = True Then
                        Tagged = "YES"
                        Me.lstviewReservations.Items(Index).ImageIndex = 0
                        Me.lstviewReservations.Items(Index).StateImageIndex = 5

                    Else
                        Tagged = "NO"
                        Me.lstviewReservations.Items(Index).ImageIndex = 0
                        Me.lstviewReservations.Items(Index).StateImageIndex = 4
                    End If

                    Me.lstviewReservations.Items(Index).SubItems.Add(Tagged)

                Next Index

            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Reservations by Date", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Single entry point for refreshing the list, used by Load, Activated, both load buttons and
    ''' the actions; the checkbox alone decides which query runs.
    ''' </summary>
    Private Sub LoadReserveList()
        Try
            If Me.chbFilterDate.Checked = True Then
                ' The picker value is formatted with the same pattern the list uses for its date
                ' column.
                Me.LoadByDate(Format(Me.dtpFilterDate.Value, "dd MMMM yyyy"))
            Else

                Me.LoadAllItems()
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message.ToString, ex.Source.ToString, "Loading Reservations", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Asks for confirmation, then deletes one reservation per selected row, keyed on item ID,
    ''' customer ref and reserve date text, and reloads the list once at the end.
    ''' </summary>
    Private Sub DeleteReservation()
        Try
            If Me.lstviewReservations.SelectedItems.Count = 0 Then
                Call SubMain.BallonError("", "Please add items to Delete", Me.lstviewReservations)
                Exit Sub
            End If
            ' The rows are kept before the box is shown: when it closes the form is activated
            ' again and Activated reloads the list, which drops the selection.
            Dim Selected(Me.lstviewReservations.SelectedItems.Count - 1) As ListViewItem
            Me.lstviewReservations.SelectedItems.CopyTo(Selected, 0)

            Dim DelMsg As DialogResult = MessageBox.Show("Are you sure you want to delete these items?", "Deleting Reservations", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
            ' Any answer other than Yes leaves the database untouched.
            If DelMsg <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

            Dim Index As Integer
            Dim NoEffected As Short
            Me.OleDbDA_DeleteCommand.DeleteCommand.Connection = SubMain.VJDBConn
            ' The loop reads the rows kept above; the reload comes only after every delete has run.
            For Index = 0 To Selected.Length - 1

                ' The three parameters are filled by position in the order item ID, customer ref,
                ' reserve date, each as a string.
                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(0).OleDbType = OleDbType.VarWChar
                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(1).OleDbType = OleDbType.VarWChar
                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(2).OleDbType = OleDbType.VarWChar

                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(0).Value = Selected(Index).SubItems(6).Text
                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(1).Value = Selected(Index).SubItems(7).Text
                Me.OleDbDA_DeleteCommand.DeleteCommand.Parameters(2).Value = Selected(Index).SubItems(3).Text
                NoEffected = Me.OleDbDA_DeleteCommand.DeleteCommand.ExecuteNonQuery
            Next
            ' A failure partway through the loop goes to the Catch, so rows already deleted stay
            ' deleted and the list is not reloaded there.
            Me.LoadReserveList()
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting Reservations", Me.Name.ToString)

        End Try
    End Sub
#End Region

#Region "Menu"
    ''' <summary>
    ''' Builds the list's context menu, wiring each entry to the same handlers as the toolbar
    ''' buttons, so a menu choice and a button click do the same work.
    ''' </summary>
    Private Sub CreateGridMenu()

        Dim ReportViewEvent As New EventHandler(AddressOf cmdPrint_Click)
        Dim PrintPreviewEvent As New EventHandler(AddressOf cmdPrintPreview_Click)
        Dim DeleteViewEvent As New EventHandler(AddressOf cmdDeleteItem_Click)
        Dim TagEvent As New EventHandler(AddressOf cmdTag_Click)
        Dim UnTagEvent As New EventHandler(AddressOf cmdUnTag_Click)
        Dim ChangeTag As New EventHandler(AddressOf cmdChangeTagNo_Click)

        ' The image list is set before the items are made, so the numbers passed to the Tag and
        ' Un-Tag entries pick their icons from it.
        gsmnustyle3.CMenuItem.SetImageList = Me.imgList_Icons

        'Clear the context Menu
        Me.cntxtMnuGrid.MenuItems.Clear()

        ' The menu is cleared just above, so building it again does not duplicate its entries.
        With Me.cntxtMnuGrid.MenuItems
            .Add(New gsmnustyle3.CMenuItem(5, "&Tag", TagEvent, Shortcut.CtrlT, False))
            .Add(New gsmnustyle3.CMenuItem(4, "&Un-Tag", UnTagEvent, Shortcut.CtrlShiftT, True))
            .Add(New gsmnustyle3.CMenuItem("Swop Tag Number  ", ChangeTag, Shortcut.CtrlShiftS, True))
            .Add(New gsmnustyle3.CMenuItem("Print  ", ReportViewEvent, Shortcut.CtrlP, False))
            .Add(New gsmnustyle3.CMenuItem("Print Preview ", PrintPreviewEvent, Shortcut.CtrlR, True))
            .Add(New gsmnustyle3.CMenuItem("&Delete Reservation  ", DeleteViewEvent, Shortcut.CtrlD, False))
        End With
    End Sub
#End Region

#Region "Change TagNumbers"
    ''' <summary>
    ''' Opens the swap dialog for the first selected row only, even when several rows are selected,
    ''' passing it that row's tag, item ID, title, tagged state, customer ref and reserve date.
    ''' </summary>
    Private Sub ChangeTagNo()

        SubMain.WaitCursor()
        Try
            If Me.lstviewReservations.SelectedItems.Count = 0 Then
                Call SubMain.BallonError("Video Junky: Reservations", "Please select an item", Me.lstviewReservations)
                Exit Sub
            End If
            Dim ChangeTagNo As New frmReservations_Edit_ChangeTag()
            With ChangeTagNo
                .OrigTagNo = Me.lstviewReservations.SelectedItems(0).SubItems(1).Text
                .OrigItemID = Me.lstviewReservations.SelectedItems(0).SubItems(6).Text
                .OrigTitle = Me.lstviewReservations.SelectedItems(0).SubItems(2).Text
                ' The tagged state is read from the state image the loaders set, 5 meaning tagged.
                If Me.lstviewReservations.SelectedItems(0).StateImageIndex = 5 Then
                    .OrigTagged = True
                Else
                    .OrigTagged = False
                End If

                .OrigCustRef = Me.lstviewReservations.SelectedItems(0).SubItems(7).Text
                ' CDate parses the list's date text under the current culture; text it cannot read
                ' throws and is reported by the Catch.
                .OrigReserveDate = CDate(Me.lstviewReservations.SelectedItems(0).SubItems(3).Text)
                CType(ChangeTagNo, Control).Text = "Swop Tag - [" & .OrigTitle & " (" & .OrigTagNo & ") ]"
                ' The dialog gets the row's tag text to load its rentals before it is shown.
                .GetRentals(Me.lstviewReservations.SelectedItems(0).SubItems(1).Text)
                ' The dialog is modal with this form as owner; once it closes, Activated reloads
                ' the list, so any change it made shows up.
                .ShowDialog(Me)
            End With
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing the Tag number", Me.Name.ToString)

        End Try
    End Sub
#End Region

#Region "Reports"
    ''' <summary>
    ''' Shows a report in a modal viewer at zoom level 1, keeping the viewer's group-tree button and
    ''' the group-tree display in the same state.
    ''' </summary>
    Private Sub ShowReport(ByRef Report As ReportDocument, ByVal ShowGroupTree As Boolean)

        Try
            Dim Report_Viewer As New frmReportViewer
            With Report_Viewer
                .crvDisplay.ReportSource = Report


                .crvDisplay.Zoom(1)
                .lblPageNumber.Text = "Page " & .crvDisplay.GetCurrentPageNumber
                .cmdTreeView.Checked = ShowGroupTree
                .crvDisplay.DisplayGroupTree = ShowGroupTree
                .Refresh()

                .ShowDialog()

            End With
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Reservations Report", Me.Name.ToString)

        End Try
    End Sub
#End Region

#Region "Load All Reservations"
    ''' <summary>
    ''' Clearing the checkbox first makes LoadReserveList take the load-all branch.
    ''' </summary>
    Private Sub cmbLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoadAll.Click
        Me.chbFilterDate.Checked = False
        Call Me.LoadReserveList()
    End Sub
#End Region

#Region "Load for Date"
    ''' <summary>
    ''' Setting the checkbox first makes LoadReserveList filter on the picker's date.
    ''' </summary>
    Private Sub cmdLoad_Click() Handles cmdLoad.Click
        Me.chbFilterDate.Checked = True
        Call Me.LoadReserveList()
    End Sub
#End Region

#Region "CLose"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        SubMain.WaitCursor()
        Me.Close()
    End Sub
#End Region

#Region "Print Preview"
    ''' <summary>
    ''' Fills the typed dataset with store info and every RESERVED reservation and shows it through
    ''' rpt_Reservations_AllReservationsByDate. The date filter is not applied here, so the report
    ''' covers all reservations whatever the list shows.
    ''' </summary>
    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click
        Try

            ' Both tables are cleared first so repeated previews do not add the same rows again.
            Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
            Me.DS_AllVideoJunky1.vw_Reservations_All.Clear()

            Dim QueryString As String

            QueryString = "SELECT * FROM VJ_STORE_INFO"
            Dim Adp_StoreInfo As New OleDbDataAdapter(QueryString, SubMain.VJDBConn)
            Adp_StoreInfo.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

            ' Right joins keep reservations even when no matching item or customer exists, so the
            ' report can include rows the list view leaves out.
            QueryString = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, " & _
                    "VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                    "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, " & _
                    "VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                    " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) " & _
                    "ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                    " WHERE VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED' "

            ' One adapter is reused by swapping in the second query's text before the next Fill.
            Adp_StoreInfo.SelectCommand.CommandText = QueryString
            Adp_StoreInfo.Fill(Me.DS_AllVideoJunky1.vw_Reservations_All)

            ' The viewer opens only when there is at least one reservation to show.
            If Me.DS_AllVideoJunky1.vw_Reservations_All.Rows.Count > 0 Then
                Dim rpt_Report As New rpt_Reservations_AllReservationsByDate

                rpt_Report.SetDataSource(Me.DS_AllVideoJunky1)
                Call Me.ShowReport(rpt_Report, True)
            Else
                MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Reservations Report", Me.Name.ToString)
        End Try

    End Sub
#End Region

#Region "Printing"
    ''' <summary>
    ''' Index of the first list row for the next printed page; it lasts across PrintPage calls
    ''' within one print run.
    ''' </summary>
    Private CurrItem As Integer
    ''' <summary>
    ''' Draws one page in a fixed layout: a title, a bordered grid with eight column headers and up
    ''' to 11 list rows, then tells the print engine whether another page is needed.
    ''' </summary>
    Private Sub PrintDoc_Reservations_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc_Reservations.PrintPage
        Try
            Dim PrintFont_Title As Font
            Dim PrintFont_Header As Font
            Dim PrintFont_Details As Font
            PrintFont_Title = New Font("James Fajardo", 36, FontStyle.Regular)
            PrintFont_Header = New Font("Trebuchet MS", 8, FontStyle.Bold)
            PrintFont_Details = New Font("Trebuchet MS", 8, FontStyle.Regular)

            Dim TextPageHeight As Integer
            Dim TextPageWidth As Integer
            Dim PageLeftMargin As Integer
            Dim PageTopMargin As Integer

            With PrintDoc_Reservations.DefaultPageSettings
                TextPageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                TextPageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                PageLeftMargin = .Margins.Left
                PageTopMargin = .Margins.Top
                .Margins.Bottom = 900

            End With

            ' In landscape the usable height and width are swapped.
            If PrintDoc_Reservations.DefaultPageSettings.Landscape Then
                Dim Temp As Integer
                Temp = TextPageHeight
                TextPageHeight = TextPageWidth
                TextPageWidth = Temp

            End If


            Dim NewPen As New Pen(Color.Gray)

            'Print Header
            e.Graphics.DrawString("Video Junky 2006  - ", PrintFont_Title, Brushes.Red, 20, 50)
            e.Graphics.DrawString("Reservations", PrintFont_Title, Brushes.Black, 350, 50)

            ' The lines at 140 and 170 frame the header row; the vertical lines are the column
            ' borders down to the bottom line at 900.
            e.Graphics.DrawLine(NewPen, 25, 140, 820, 140)
            e.Graphics.DrawLine(NewPen, 25, 170, 820, 170)

            'Print Left Line
            e.Graphics.DrawLine(NewPen, 25, 140, 25, 900)
            'Print Margin Lines
            e.Graphics.DrawLine(NewPen, 100, 140, 100, 900)
            e.Graphics.DrawLine(NewPen, 150, 140, 150, 900)
            e.Graphics.DrawLine(NewPen, 310, 140, 310, 900)
            e.Graphics.DrawLine(NewPen, 405, 140, 405, 900)
            e.Graphics.DrawLine(NewPen, 550, 140, 550, 900)
            e.Graphics.DrawLine(NewPen, 650, 140, 650, 900)
            e.Graphics.DrawLine(NewPen, 730, 140, 730, 900)
            e.Graphics.DrawLine(NewPen, 820, 140, 820, 900)

            ' Print bottom Line
            e.Graphics.DrawLine(NewPen, 25, 900, 820, 900)

            'Print Header Details
            e.Graphics.DrawString("Item Type", PrintFont_Header, Brushes.Black, 30, 145)
            ' Each header sits 10 units to the right of its column's left border.
            e.Graphics.DrawString("Tag", PrintFont_Header, Brushes.Black, 110, 145)
            e.Graphics.DrawString("Title", PrintFont_Header, Brushes.Black, 160, 145)
            e.Graphics.DrawString("Reserve Date", PrintFont_Header, Brushes.Black, 320, 145)
            e.Graphics.DrawString("Customer", PrintFont_Header, Brushes.Black, 415, 145)
            e.Graphics.DrawString("Cell Number", PrintFont_Header, Brushes.Black, 560, 145)
            e.Graphics.DrawString("Item No.", PrintFont_Header, Brushes.Black, 660, 145)
            e.Graphics.DrawString("Customer No", PrintFont_Header, Brushes.Black, 740, 145)

            Dim CurY As Integer
            Dim i As Integer
            CurY = 180
            ' With 25 rows the first page prints rows 0 to 10 and stops at i = 11 when CurY
            ' reaches 400; the second prints 11 to 21; the third prints 22 to 24 and the loop ends
            ' with i = 25, the item count.
            For i = CurrItem To lstviewReservations.Items.Count - 1
                If CurY >= 400 Then Exit For
                ' Icon 0 is drawn at x 30 and the type text beside it at x 50, both in the first
                ' column.
                e.Graphics.DrawImage(Me.imgList_Icons.Images.Item(0), 30, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).Text, PrintFont_Details, Brushes.Black, 50, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(1).Text, PrintFont_Details, Brushes.Black, 110, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(2).Text, PrintFont_Details, Brushes.Black, 160, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(3).Text, PrintFont_Details, Brushes.Black, 320, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(4).Text, PrintFont_Details, Brushes.Black, 425, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(5).Text, PrintFont_Details, Brushes.Black, 560, CurY)
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(6).Text, PrintFont_Details, Brushes.Black, 660, CurY)
                ' Only columns up to the customer ref are printed; rental status and tagged text
                ' are not.
                e.Graphics.DrawString(lstviewReservations.Items(i).SubItems(7).Text, PrintFont_Details, Brushes.Black, 740, CurY)
                CurY = CurY + 20
            Next
            ' After Exit For, i is the first row not yet printed; after a full loop it equals the
            ' item count.
            CurrItem = i

            ' A page holds 11 rows (180 + 20 × 11 = 400); the next page goes on from CurrItem, which
            ' goes back to 0 after the last page.
            If CurrItem < lstviewReservations.Items.Count Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                CurrItem = 0
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Reservations PrintPreview", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Refuses to print an empty list; otherwise Print raises PrintPage once per page until
    ''' HasMorePages is False.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            If Me.lstviewReservations.Items.Count = 0 Then
                Call SubMain.BallonError("", "Please add items to Print", Me.lstviewReservations)
                Exit Sub
            End If
            Me.PrintDoc_Reservations.Print()

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Printing Reservations", Me.Name.ToString)

        End Try
    End Sub

#End Region

#Region "DeleteItem"
    ''' <summary>
    ''' Shows the wait cursor, then hands off to DeleteReservation, which the context menu reaches
    ''' through this same handler.
    ''' </summary>
    Private Sub cmdDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteItem.Click
        SubMain.WaitCursor()
        Call DeleteReservation()
    End Sub

#End Region

#Region "Tag"
    ''' <summary>
    ''' Marks each selected reservation as tagged, keyed on reserve date text, item ID and customer
    ''' ref. A row whose rental status is "OUT" gets an error box and is skipped, while the other
    ''' selected rows are still tagged.
    ''' </summary>
    Private Sub cmdTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTag.Click
        Dim Index As Integer
        Dim NoEffected As Short
        Dim Sql As String
        Try
            Me.OleDbUpdateCommand1.Connection = SubMain.VJDBConn
            If Me.lstviewReservations.SelectedItems.Count = 0 Then
                Call SubMain.BallonError("Video Junky: Reservations", "Please select items to tag as ready.", Me.lstviewReservations)
                Exit Sub
            End If
            ' The rows are kept first: when a warning box below closes, the form is activated again
            ' and Activated reloads the list, which drops the selection.
            Dim Selected(Me.lstviewReservations.SelectedItems.Count - 1) As ListViewItem
            Me.lstviewReservations.SelectedItems.CopyTo(Selected, 0)

            For Index = 0 To Selected.Length - 1
                ' The status check is an exact match on the text "OUT" from the rental status
                ' column.
                If Selected(Index).SubItems(8).Text = "OUT" Then
                    MessageBox.Show("Cannot tag " & Selected(Index).SubItems(2).Text & " (" & Selected(Index).SubItems(1).Text & ") as ready because this rental has not been returned.", "Video Junky: Reservations", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The command is shared with un-tagging, so its text and first value are set
                    ' again for each row.
                    Sql = "UPDATE VJ_RESERVATIONS SET TAGGED = ?  WHERE (RESERVE_DTE = ?) AND (ITEM_ID = ?) AND (CUST_REF = ?)"
                    Me.OleDbUpdateCommand1.CommandText = Sql
                    Me.OleDbUpdateCommand1.Parameters(0).Value = True
                    Me.OleDbUpdateCommand1.Parameters(1).OleDbType = OleDbType.VarWChar
                    Me.OleDbUpdateCommand1.Parameters(1).Value = Selected(Index).SubItems(3).Text
                    Me.OleDbUpdateCommand1.Parameters(2).Value = Selected(Index).SubItems(6).Text
                    Me.OleDbUpdateCommand1.Parameters(3).Value = Selected(Index).SubItems(7).Text
                    NoEffected = Me.OleDbUpdateCommand1.ExecuteNonQuery
                End If
            Next
            ' Reloads once after all rows, so the new tag icons show.
            Call Me.LoadReserveList()
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Tagging Reservations", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "UnTag"
    ''' <summary>
    ''' Clears the tagged flag on every selected reservation, with no rental status check. The loop
    ''' reads the live selection, which holds because nothing in the loop shows a box that would
    ''' trigger the reload from Activated.
    ''' </summary>
    Private Sub cmdUnTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnTag.Click
        Dim Index As Integer
        Dim NoEffected As Short
        Dim Sql As String
        Try
            Me.OleDbUpdateCommand1.Connection = SubMain.VJDBConn
            If Me.lstviewReservations.SelectedItems.Count = 0 Then
                Call SubMain.BallonError("Video Junky: Reservations", "Please select items to un tag", Me.lstviewReservations)
                Exit Sub
            End If

            For Index = 0 To Me.lstviewReservations.SelectedItems.Count - 1

                Sql = "UPDATE VJ_RESERVATIONS SET TAGGED = ?  WHERE (RESERVE_DTE = ?) AND (ITEM_ID = ?) AND (CUST_REF = ?)"
                Me.OleDbUpdateCommand1.CommandText = Sql
                ' Parameters are filled in the same positions as in cmdTag_Click: flag, date text,
                ' item ID, customer ref.
                Me.OleDbUpdateCommand1.Parameters(0).Value = False
                Me.OleDbUpdateCommand1.Parameters(1).OleDbType = OleDbType.VarWChar
                Me.OleDbUpdateCommand1.Parameters(1).Value = Me.lstviewReservations.SelectedItems(Index).SubItems(3).Text
                Me.OleDbUpdateCommand1.Parameters(2).Value = Me.lstviewReservations.SelectedItems(Index).SubItems(6).Text
                Me.OleDbUpdateCommand1.Parameters(3).Value = Me.lstviewReservations.SelectedItems(Index).SubItems(7).Text
                NoEffected = Me.OleDbUpdateCommand1.ExecuteNonQuery

            Next
            Call Me.LoadReserveList()
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Un-Tagging Reservations", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Change Tag Number"
    ''' <summary>
    ''' Both the button and the context menu entry arrive here.
    ''' </summary>
    Private Sub cmdChangeTagNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeTagNo.Click
        Call Me.ChangeTagNo()
    End Sub
#End Region


#End Region

End Class
