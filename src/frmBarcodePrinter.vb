' Builds a list of rental items and products from the database and prints them as barcode labels
' in one of two layouts. Items enter the list view one reference at a time through AddItem,
' guarded by IsItemAdded, or in batches by creation date or product status through LoadItems and
' LoadProducts. Each row holds type, reference, title, genre and a picture path in that column
' order, and the print handlers read the reference and title back by column index. The chosen
' layout, held in LabelFormat, decides which PrintDocument cmdPrintPreview_Click hands to the
' preview dialog. Both PrintPage handlers share the CurrItem cursor across pages, and they read
' label geometry, fonts and spacing from a separate label settings file on every page.
Imports System.Drawing.Printing
Imports System.Text
Imports NETXP.Library
Imports NETXP.Components
Imports NETXP.Controls
Imports NETXP.Controls.Bars


Imports System.ComponentModel
Imports gsmnustyle3

Public Class frmBarcodePrinter

    ''' <summary>
    ''' Set by the format radio buttons and read by cmdPrintPreview_Click to choose which
    ''' PrintDocument is previewed. It starts as Format1, so the first layout is used until another
    ''' button changes it.
    ''' </summary>
    Private LabelFormat As String = "Format1"
    ''' <summary>
    ''' Index of the next list item to print, kept across PrintPage calls so each page picks up
    ''' where the last one stopped. Both layouts share it, and it returns to 0 only when a page
    ''' reaches the end of the list, so the next preview or print starts again from the first item.
    ''' </summary>
    Private CurrItem As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


#Region "Basic settings: Load; Closing; Create grid menu, move ing format order etc.,"

    ''' <summary>
    ''' The list view's right-click menu is built here at load, so it exists before any item can be
    ''' added to the list.
    ''' </summary>
    Private Sub frmBarcodePrinter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()
        CreateGridMenu()

    End Sub

    Private Sub frmBarcodePrinter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' The image list is assigned on the shared CMenuItem type before the item is created. The menu
    ''' is cleared first so that calling this again does not add a second Remove entry. The single
    ''' entry routes to cmdRemoveItem_Click, the same handler as the cmdRemoveItem control, with
    ''' Ctrl+R as its shortcut.
    ''' </summary>
    Private Sub CreateGridMenu()

        gsmnustyle3.CMenuItem.SetImageList = Me.imgList_Icons
        Me.cntxtMnuGrid.MenuItems.Clear()
        With Me.cntxtMnuGrid.MenuItems

            .Add(New CMenuItem(3, "&Remove Item  ", AddressOf cmdRemoveItem_Click, Shortcut.CtrlR, False))
        End With

    End Sub

    ''' <summary>
    ''' An unrecognised or empty style matches no Case, so the function returns the FontStyle
    ''' default of 0, which is Regular.
    ''' A combined style such as "Bold, Italic", as the label options store it, is read one name at a time.
    ''' </summary>
    Private Function GetFontStyle(ByVal Style As String) As FontStyle

        Select Case Style

            Case "Bold"
                Return FontStyle.Bold

            Case "Italic"
                Return FontStyle.Italic

            Case "Regular"
                Return FontStyle.Regular

            Case "Strikeout"
                Return FontStyle.Strikeout

            Case "Underline"
                Return FontStyle.Underline

            Case Else
                ' A comma marks a combined style: each trimmed part is resolved by a recursive
                ' call and the flags are ORed together, so "Bold, Italic" gives Bold Or Italic. A
                ' part that matches nothing adds 0 and leaves the result unchanged.
                If Style.Contains(",") Then
                    Dim combined As FontStyle = FontStyle.Regular
                    For Each part As String In Style.Split(","c)
                        combined = combined Or GetFontStyle(part.Trim())
                    Next
                    Return combined
                End If
        End Select


    End Function

    ''' <summary>
    ''' Reads colour settings from the application config file next to the executable and applies
    ''' them only when EnableColourScheme is "TRUE"; otherwise the form keeps its designer colours.
    ''' A bad value, such as a colour string that ColorTranslator.FromHtml cannot parse, throws into
    ''' the Catch, which reports it and leaves in place whatever was already applied.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim Settings As New clsConfigSettingClass
            Settings.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky.config"

            If Settings.MyGet("EnableColourScheme") = "TRUE" Then

                ' When CustomerToolBar is not "TRUE" the custom background is switched off and
                ' ToolbarColour is never read.
                If Settings.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True

                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("ToolbarColour"))

                Else
                    Me.CommandBar1.CustomBackground = False

                End If


                ' Set font colour of all the controls on the panel.

                For Each cTextBox As Control In Me.BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 are recoloured; controls nested inside a
                    ' child container keep their colour. FontColour is parsed again for each
                    ' control.
                    cTextBox.ForeColor = System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("FontColour"))
                Next

                ' An unrecognised or missing BlendDir matches no Case and leaves the panel's
                ' current blend untouched. Each recognised direction builds a new two-colour
                ' BlendFill running from StartColour to EndColour.
                Select Case Settings.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                                         System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), _
                                         System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))

                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))

                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("StartColour")), _
                                                System.Drawing.ColorTranslator.FromHtml(Settings.MyGet("EndColour")))


                End Select


                ' Repaints the form so the new toolbar and panel colours show at once.
                Me.Refresh()


            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Compares against column 1, the reference column, of every row, so a reference already in the
    ''' list is refused whatever its type. On a match it shows the message itself and returns True,
    ''' so callers only need to skip the add.
    ''' </summary>
    Private Function IsItemAdded(ByVal TagNo As String) As Boolean

        For I As Integer = 0 To Me.lstviewRentals.Items.Count - 1

            If TagNo = Me.lstviewRentals.Items(I).SubItems(1).Text Then
                MessageBox.Show("This item is already added!", "Video Junky: Label Printer", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Return True
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' Looks up one reference and appends it to the list view unless it is already present. AddType
    ''' "Rental" searches rental items joined to their header, "Product" searches products, and any
    ''' other value adds nothing. The cursor is restored in Finally, so it comes back even when the
    ''' query throws.
    ''' </summary>
    Private Sub AddItem(ByVal RefNo As String, ByVal AddType As String)

        WaitCursor()

        Try
            If Not IsItemAdded(RefNo) Then

                Select Case AddType

                    Case "Rental"

                        Dim Sql As String = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.COVER_PATH " & _
                                         " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
                                         " WHERE (VJ_RENTAL_ITEMS.ITEM_REF = ?) "
                        Dim VJdapGetItemDetails As New System.Data.OleDb.OleDbDataAdapter(Sql, VJDBConn)
                        ' OleDb parameters are positional, so the "?" name is ignored and RefNo
                        ' fills the single placeholder in the WHERE clause.
                        VJdapGetItemDetails.SelectCommand.Parameters.AddWithValue("?", RefNo)
                        Dim VJdtsetGetItemDetails As New DataSet
                        VJdapGetItemDetails.Fill(VJdtsetGetItemDetails)

                        If VJdtsetGetItemDetails.Tables(0).Rows.Count > 0 Then

                            ' Only the first matching row is used. Columns are added in the order
                            ' type, reference, title, genre, cover path, the layout the print
                            ' handlers rely on when they read SubItems(1) for the barcode and
                            ' SubItems(2) for the title.
                            Me.lstviewRentals.Items.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(0)("ITEM_TYPE")))
                            Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(0)("ITEM_REF")))
                            Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(0)("TITLE")))
                            Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(0)("GENRE")))
                            Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(0)("COVER_PATH")))
                            ' Image 0 marks a rental row; products use image 1.
                            Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).ImageIndex = 0

                            ' The tag box is cleared and refocused so the next reference can be
                            ' typed in straight away.
                            Me.tbxTagNo.Text = ""
                            Me.tbxTagNo.Focus()

                        Else

                            ' No match leaves the list unchanged, and BallonError points its
                            ' message at the tag box.
                            BallonError("Video Junky", "Item not found!", Me.tbxTagNo)

                        End If

                    Case "Product"

                        Dim Sql As String = "SELECT VJ_PRODUCTS.PROD_TYPE, VJ_PRODUCTS.PROD_REF, VJ_PRODUCTS.PROD_NAME, VJ_PRODUCTS.PHOTO_PATH" & _
                                            " FROM VJ_PRODUCTS " & _
                                            " WHERE PROD_REF = ?"

                        Dim VJdapGetItemDetails As New System.Data.OleDb.OleDbDataAdapter(Sql, VJDBConn)
                        VJdapGetItemDetails.SelectCommand.Parameters.AddWithValue("?", RefNo)
                        Dim VJdtsetGetItemDetails As New DataSet
                        VJdapGetItemDetails.Fill(VJdtsetGetItemDetails)

                        If VJdtsetGetItemDetails.Tables(0).Rows.Count > 0 Then

                            ' Every matching product row is added, not just the first. Products
                            ' have no genre, so column 3 holds a single space and column 4 repeats
                            ' the product name, while the reference and name still sit in columns
                            ' 1 and 2 for printing.
                            For I As Integer = 0 To VJdtsetGetItemDetails.Tables(0).Rows.Count - 1
                                Me.lstviewRentals.Items.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_TYPE")))
                                Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_REF")))
                                Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_NAME")))
                                Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(" "))
                                Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_NAME")))
                                Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).ImageIndex = 1
                            Next

                        Else

                            ' Unlike the rental path, the product reference box is not cleared
                            ' after a successful add; on no match the message is aimed at
                            ' tbxProdRef.
                            BallonError("Video Junky", "Products not found!", Me.tbxProdRef)

                        End If

                End Select
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding A Rental Item", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the whole list with rental items picked by creation date. The date filters use the
    ''' database's Date() function and compare CREATED_DTE for equality: "Yesterday" is Date()-1 and
    ''' "DBYest" is Date()-2, so only rows whose stored value equals that day with no time part
    ''' match. "All" has no WHERE clause and loads every rental item.
    ''' </summary>
    Private Sub LoadItems(ByVal LoadType As String)


        WaitCursor()
        Try
            ' The list is cleared before the query runs, so a failed or empty load leaves it
            ' empty.
            Me.lstviewRentals.Items.Clear()

            Dim Sql As String

            Select Case LoadType

                Case "Today"
                    Sql = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.COVER_PATH " & _
                          " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
                          " WHERE ( VJ_RENTAL_ITEM_HEADER.CREATED_DTE = Date() )"
                Case "Yesterday"
                    Sql = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.COVER_PATH " & _
                          " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
                          " WHERE ( VJ_RENTAL_ITEM_HEADER.CREATED_DTE = Date()-1 )"
                Case "DBYest"
                    Sql = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.COVER_PATH " & _
                      " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
                      " WHERE ( VJ_RENTAL_ITEM_HEADER.CREATED_DTE = Date()-2 )"
                Case "All"
                    Sql = "SELECT VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.COVER_PATH " & _
                          " FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID "

            End Select

            ' A LoadType matching no Case leaves Sql unset, so the query fails and the Catch
            ' reports it.
            Dim VJdapGetItemDetails As New System.Data.OleDb.OleDbDataAdapter(Sql, VJDBConn)
            Dim VJdtsetGetItemDetails As New DataSet
            VJdapGetItemDetails.Fill(VJdtsetGetItemDetails)

            ' Rows are added with the same column order and image index as AddItem's rental path.
            ' There is no duplicate check here, because the list was just cleared.
            If VJdtsetGetItemDetails.Tables(0).Rows.Count > 0 Then
                For I As Integer = 0 To VJdtsetGetItemDetails.Tables(0).Rows.Count - 1

                    Me.lstviewRentals.Items.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("ITEM_TYPE")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("ITEM_REF")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("TITLE")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("GENRE")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("COVER_PATH")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).ImageIndex = 0

                Next

            Else

                ' An empty result leaves the cleared list empty and points the message at the list
                ' view.
                BallonError("Video Junky", "Item not found!", Me.lstviewRentals)

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Loading Items from the database", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try


    End Sub

    ''' <summary>
    ''' Replaces the list with products whose STATUS is null, sorted by PROD_REF descending;
    ''' "Rentals" further keeps only products with a non-zero ITEM_ID. Rows take the same shape as
    ''' products added one by one in AddItem, and any other LoadType leaves Sql unset so the Catch
    ''' reports the failed query.
    ''' </summary>
    Private Sub LoadProducts(ByVal LoadType As String)

        WaitCursor()
        Try
            Me.lstviewRentals.Items.Clear()

            Dim Sql As String

            Select Case LoadType

                Case "All"
                    Sql = "SELECT VJ_PRODUCTS.PROD_TYPE, VJ_PRODUCTS.PROD_REF, VJ_PRODUCTS.PROD_NAME, VJ_PRODUCTS.PHOTO_PATH" & _
                          " FROM VJ_PRODUCTS " & _
                          " WHERE STATUS Is Null ORDER BY PROD_REF DESC"

                Case "Rentals"
                    Sql = "SELECT VJ_PRODUCTS.PROD_TYPE, VJ_PRODUCTS.PROD_REF, VJ_PRODUCTS.PROD_NAME, VJ_PRODUCTS.PHOTO_PATH" & _
                           " FROM VJ_PRODUCTS " & _
                           " Where (ITEM_ID <> 0) AND STATUS Is Null ORDER BY PROD_REF DESC"

            End Select

            Dim VJdapGetItemDetails As New System.Data.OleDb.OleDbDataAdapter(Sql, VJDBConn)
            Dim VJdtsetGetItemDetails As New DataSet
            VJdapGetItemDetails.Fill(VJdtsetGetItemDetails)

            If VJdtsetGetItemDetails.Tables(0).Rows.Count > 0 Then
                For I As Integer = 0 To VJdtsetGetItemDetails.Tables(0).Rows.Count - 1
                    Me.lstviewRentals.Items.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_TYPE")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_REF")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_NAME")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(" "))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).SubItems.Add(NullHelper(VJdtsetGetItemDetails.Tables(0).Rows(I)("PROD_NAME")))
                    Me.lstviewRentals.Items(Me.lstviewRentals.Items.Count - 1).ImageIndex = 1

                Next

            Else

                BallonError("Video Junky", "Products not found!", Me.lstviewRentals)

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Loading Items from the database", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

#End Region


#Region "Format Selection"

    ''' <summary>
    ''' Removes only the first selected row; with no selection nothing happens. It serves both the
    ''' cmdRemoveItem control and the context menu's Remove Item entry.
    ''' </summary>
    Private Sub cmdRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemoveItem.Click

        If Me.lstviewRentals.SelectedItems.Count > 0 Then
            Me.lstviewRentals.SelectedItems(0).Remove()
        End If


    End Sub

    ''' <summary>
    ''' Each wired format button stores its layout name, which is read only when
    ''' cmdPrintPreview_Click opens the preview.
    ''' </summary>
    Private Sub rdoFormat1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFormat1.CheckedChanged

        Me.LabelFormat = "Format1"

    End Sub

    Private Sub rdoFormat2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFormat2.CheckedChanged

        Me.LabelFormat = "Format2"

    End Sub

    Private Sub rdoformat3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.LabelFormat = "Format3"

    End Sub

    Private Sub rdoformat4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.LabelFormat = "Format4"

    End Sub

    Private Sub rdoFormat5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.LabelFormat = "Format5"

    End Sub

#End Region

#Region "Add and clear ITEM, Load Items Toolbar buttons "

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Opens the preview for the chosen layout. The page limits for both formats are read before
    ''' the Select, so a missing or non-numeric value for either throws into the Catch, even when
    ''' only the other format is wanted. Page setup, the print dialog and the preview control all
    ''' get the same PrintDocument, so they act on one document.
    ''' </summary>
    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click

        Try

            Dim Settings As New clsConfigSettingClass
            Settings.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky_LabelSettings.config"

            Dim MaxLabelsPerPage1 As Integer = CInt(Settings.MyGet("fmt1_MaxLabelsPerPage"))
            Dim MaxLabelsPerPage2 As Integer = CInt(Settings.MyGet("fmt2_MaxLabelsPerPage"))


            Dim frmPreview As New frmPrintPreview
            With frmPreview

                Select Case Me.LabelFormat
                    Case "Format1"
                        .PageSetup.Document = Me.printDoc_Format1
                        .PrintDialog.Document = Me.printDoc_Format1
                        ' Rows tells the preview control how many pages to stack vertically, and
                        ' CountPages sizes it to the current list so every page is shown.
                        .PrintPreviewControl1.Rows = CountPages(MaxLabelsPerPage1)
                        .PrintPreviewControl1.Document = Me.printDoc_Format1

                    Case "Format2"

                        .PrintDialog.Document = Me.printDoc_Format2
                        .PageSetup.Document = Me.printDoc_Format2
                        .PrintPreviewControl1.Rows = CountPages(MaxLabelsPerPage2)
                        .PrintPreviewControl1.Document = Me.printDoc_Format2

                    Case "Format3"

                End Select


                ' Zoom 1.0 shows pages at full size. ShowDialog is modal, so the PrintPage
                ' handlers run, and CurrItem advances, while the dialog is open.
                .PrintPreviewControl1.Zoom = 1.0
                .ShowDialog()
            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Barcode label", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Both find buttons go through AddItem, which does the duplicate check and the lookup; only
    ''' the AddType differs.
    ''' </summary>
    Private Sub cmdFindnAdd_Click() Handles cmdFindnAdd.Click

        AddItem(Me.tbxTagNo.Text, "Rental")

    End Sub

    Private Sub cmdFindnAddProduct_Click() Handles cmdFindnAddProduct.Click

        AddItem(Me.tbxProdRef.Text, "Product")

    End Sub

    ''' <summary>
    ''' Empties the list. The next print starts from the first row because CurrItem is 0 after any
    ''' job that reached its last page.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        Try
            Me.lstviewRentals.Items.Clear()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Clearing Label list", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The date buttons each pass LoadItems one of its Case keys.
    ''' </summary>
    Private Sub cmdLoadItems_CreatedToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLoadItems_CreatedToday.Click

        LoadItems("Today")

    End Sub

    Private Sub cmdLoadItems_CreatedYest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadItems_CreatedYest.Click

        LoadItems("Yesterday")

    End Sub

    Private Sub cmdLoadItems_CreatedDBYest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadItems_CreatedDBYest.Click

        LoadItems("DBYest")

    End Sub
    Private Sub cmdLoadItems_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadItems_All.Click

        LoadItems("All")

    End Sub

    ''' <summary>
    ''' The product buttons map to the "All" and "Rentals" cases of LoadProducts.
    ''' </summary>
    Private Sub cmdLoadAllProducts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLoadAllProducts.Click

        LoadProducts("All")

    End Sub


    Private Sub cmdLoadRentalProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadRentalProducts.Click

        LoadProducts("Rentals")

    End Sub


#End Region

#Region "Drawing the barcode labels"

    ''' <summary>
    ''' Pages needed for the list at MaxItems labels per page: whole pages plus one for any
    ''' remainder, never fewer than 1. With 7 items and 6 per page, Fix(7/6) is 1 and 7 Mod 6 is 1,
    ''' giving 2. An empty list gives 0, which is raised to 1 so the preview still shows a page. A
    ''' MaxItems of 0 throws, and the Catch in cmdPrintPreview_Click reports it.
    ''' </summary>
    Private Function CountPages(ByVal MaxItems As Integer) As Integer

        Dim Pages As Integer = CInt(Fix(Me.lstviewRentals.Items.Count / MaxItems))
        If Me.lstviewRentals.Items.Count Mod MaxItems > 0 Then
            Pages = Pages + 1
        End If
        Return Math.Max(Pages, 1)

    End Function

    Private Sub printDoc_Format1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Format1.PrintPage

        Try

            Dim Height As Integer
            Dim Width As Integer
            Dim LeftMargin As Integer
            Dim TopMargin As Integer
            With Me.printDoc_Format1.DefaultPageSettings
                Height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                Width = .PaperSize.Width - .Margins.Left - .Margins.Right
                LeftMargin = .Margins.Left
                TopMargin = .Margins.Top

                ' The bottom margin is changed after the sizes above are read, so the new value
                ' shows in DefaultPageSettings only on later pages and later jobs.
                .Margins.Bottom = 900
            End With

            ' In landscape the paper's long side runs across, so the printable height and width
            ' are swapped.
            If Me.printDoc_Format1.DefaultPageSettings.Landscape Then
                '  swap parameters
                Dim intTemp As Integer

                intTemp = Height

                Height = Width

                Width = intTemp

            End If

            Dim aFont As New System.Drawing.Font("James Fajardo", 24, System.Drawing.FontStyle.Regular)
            ' The two-part heading is drawn at fixed coordinates on every page, independent of the
            ' label settings.
            e.Graphics.DrawString("Video Junky 2006  - ", aFont, System.Drawing.Brushes.Red, 20, 50)
            e.Graphics.DrawString("Barcode Label Maker", aFont, System.Drawing.Brushes.Gray, 180, 50)

            Dim LabelPen As New Pen(Color.Black)
            Dim Settings As New clsConfigSettingClass
            Settings.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky_LabelSettings.config"

            With Settings

                ' The barcode and caption fonts come from the label settings file, and
                ' GetFontStyle turns each stored style name into a FontStyle. A size that is
                ' missing or not numeric makes CInt throw into the Catch.
                Dim BCFont As New System.Drawing.Font(.MyGet("fmt1_BCFont"), CInt(.MyGet("fmt1_BCSize")), GetFontStyle(.MyGet("fmt1_BCStyle")))
                Dim TagNoFont As New System.Drawing.Font("Trebuchet MS", 6, System.Drawing.FontStyle.Bold)
                Dim TitleFont As New System.Drawing.Font(.MyGet("fmt1_TitleFont"), CInt(.MyGet("fmt1_TitleSize")), GetFontStyle(.MyGet("fmt1_TitleStyle")))

                Dim Rows As Integer

                If Me.lstviewRentals.Items.Count > 0 Then

                    Rows = CInt(Fix(Me.lstviewRentals.Items.Count / 3))

                    If Me.lstviewRentals.Items.Count Mod 3 > 0 Then
                        Rows = Rows + 1
                    End If

                    ' Positions are read on every page. There are three column X values, and rows
                    ' share one start Y that moves down by fmt1_lblHorSpace_y after each third
                    ' label.
                    Dim lbl1StartX As Integer = CInt(.MyGet("fmt1_lbl1StartPOS_x"))
                    Dim lbl1StartY As Integer = CInt(.MyGet("fmt1_lbl1StartPOS_y"))
                    Dim lbl2StartX As Integer = CInt(.MyGet("fmt1_lbl2StartPOS_x"))
                    Dim lbl3StartX As Integer = CInt(.MyGet("fmt1_lbl3StartPOS_x"))
                    Dim lblHorSpace As Integer = CInt(.MyGet("fmt1_lblHorSpace_y"))
                    Dim lblTitleSpace As Integer = CInt(.MyGet("fmt1_lblTitleSpace_y"))

                    Dim ShowTagNo As Boolean = CBool(.MyGet("fmt1_ShowTagNo"))
                    Dim ShowTitle As Boolean = CBool(.MyGet("fmt1_ShowTitle"))

                    Dim x As Integer = lbl1StartX
                    Dim y As Integer = lbl1StartY

                    ' x, y and LabelCol are locals, so every page starts again at column 1 of the
                    ' first row.
                    Dim LabelCol As Integer = 0
                    Dim MaxLabelsPerPage As Integer = CInt(.MyGet("fmt1_MaxLabelsPerPage"))

                    ' The upper bound is fixed when the loop starts, at the number of items not
                    ' yet printed. The I < MaxLabelsPerPage test then caps how many of them this
                    ' page draws, and the remaining iterations do nothing.
                    For I As Integer = 0 To Me.lstviewRentals.Items.Count - 1 - CurrItem

                        If I < MaxLabelsPerPage Then

                            ' CurrItem is advanced before drawing, so the item for this label is
                            ' CurrItem - 1.
                            CurrItem = CurrItem + 1
                            LabelCol = LabelCol + 1

                            ' LabelCol cycles 1, 2, 3 and is set back to 0 on the third column,
                            ' which signals below that a new row starts. With 4 items, the labels
                            ' go to columns 1, 2 and 3 of row one, then column 1 of row two.
                            If LabelCol = 1 Then
                                x = lbl1StartX
                            ElseIf LabelCol = 2 Then
                                x = lbl2StartX
                            ElseIf LabelCol = 3 Then
                                x = lbl3StartX
                                LabelCol = 0
                            End If

                            ' The reference from column 1 is framed by asterisks, the start and
                            ' stop character of Code 39 barcodes, and drawn in the barcode font at
                            ' the label's origin.
                            e.Graphics.DrawString("*" + Me.lstviewRentals.Items(CurrItem - 1).SubItems(1).Text + "*", BCFont, Brushes.Black, x, y)

                            ' The caption under the barcode starts with a space and holds the
                            ' reference, the title, or both joined by a comma, as ShowTagNo and
                            ' ShowTitle choose. With both on, reference R100 and title Heat give "
                            ' R100, Heat"; with both off only the space is drawn.
                            Dim sbBarcodeString As New System.Text.StringBuilder
                            sbBarcodeString.Append(" ")

                            If ShowTagNo Then
                                sbBarcodeString.Append(Me.lstviewRentals.Items(CurrItem - 1).SubItems(1).Text)
                            End If

                            If ShowTitle Then
                                If ShowTagNo Then
                                    sbBarcodeString.Append(", ")
                                End If
                                sbBarcodeString.Append(Me.lstviewRentals.Items(CurrItem - 1).SubItems(2).Text)
                            End If

                            e.Graphics.DrawString(sbBarcodeString.ToString, TitleFont, Brushes.Black, x, y + lblTitleSpace)

                            ' A new row begins only after the third column is filled, so a final
                            ' partial row does not move y.
                            If LabelCol = 0 Then
                                y = y + lblHorSpace
                            End If


                        End If
                    Next

                End If

                BCFont.Dispose()
                TagNoFont.Dispose()
                TitleFont.Dispose()

            End With

            aFont.Dispose()
            LabelPen.Dispose()

            ' More pages are requested while unprinted items remain. On the last page CurrItem
            ' goes back to 0, so the next preview or print begins with the first item.
            If CurrItem < Me.lstviewRentals.Items.Count Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                CurrItem = 0
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Drawing Barcode Label page", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Draws one page of the second layout, where each label is an outlined box holding the title,
    ''' the reference, the barcode, and the store's name, address and contact lines. Paging follows
    ''' the same CurrItem and three-column scheme as the first layout, using fmt2_ settings and
    ''' fmt2_RowSpacing_x as the step between rows.
    ''' </summary>
    Private Sub printDoc_Format2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Format2.PrintPage

        Try

            Dim Settings As New clsConfigSettingClass
            Settings.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky_LabelSettings.config"

            Dim StoreAddress As String
            Dim StoreCntctTel As String
            Dim StoreCntctPsn As String
            Dim StoreName As String

            With Settings

                Dim aFont As New System.Drawing.Font("James Fajardo", 24, System.Drawing.FontStyle.Regular)
                Dim BCFont As New System.Drawing.Font(.MyGet("fmt2_BCFont"), CInt(.MyGet("fmt2_BCSize")), GetFontStyle(.MyGet("fmt2_BCStyle")))
                Dim TextFont As New System.Drawing.Font(.MyGet("fmt2_TextFont"), CInt(.MyGet("fmt2_TextSize")), GetFontStyle(.MyGet("fmt2_TextStyle")))

                Dim Height As Integer
                Dim Width As Integer
                Dim LeftMargin As Integer
                Dim TopMargin As Integer
                With Me.printDoc_Format1.DefaultPageSettings
                    Height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                    Width = .PaperSize.Width - .Margins.Left - .Margins.Right
                    LeftMargin = .Margins.Left
                    TopMargin = .Margins.Top

                    .Margins.Bottom = 900
                End With

                If Me.printDoc_Format1.DefaultPageSettings.Landscape Then
                    '  swap parameters
                    Dim intTemp As Integer

                    intTemp = Height

                    Height = Width

                    Width = intTemp

                End If


                e.Graphics.DrawString("Video Junky 2006  - ", aFont, System.Drawing.Brushes.Red, 20, 15)
                e.Graphics.DrawString("Barcode Label Maker", aFont, System.Drawing.Brushes.Gray, 180, 15)

                Dim LabelPen As New Pen(Color.Gray, 2)

                Dim lblStartX As Integer
                Dim lblStartY As Integer


                lblStartX = CInt(.MyGet("fmt2_L1_StartPos_x"))
                lblStartY = CInt(.MyGet("fmt2_L1_StartPos_y"))


                Dim Label As Integer = 0

                ' The store details are read on every page, and only the first row of
                ' VJ_STORE_INFO is used.
                Dim _SQL As String = "SELECT * FROM VJ_STORE_INFO"
                Dim VJdapStoreInfo As New System.Data.OleDb.OleDbDataAdapter(_SQL, VJDBConn)
                Dim VJdtsetStoreInfo As New System.Data.DataSet
                VJdapStoreInfo.Fill(VJdtsetStoreInfo)

                If VJdtsetStoreInfo.Tables(0).Rows.Count > 0 Then
                    StoreName = NullHelper(VJdtsetStoreInfo.Tables(0).Rows(0)("STORE_NAME"))
                    StoreAddress = NullHelper(VJdtsetStoreInfo.Tables(0).Rows(0)("ADDRESS"))
                    StoreCntctPsn = NullHelper(VJdtsetStoreInfo.Tables(0).Rows(0)("CONTCT_PSN"))
                    StoreCntctTel = NullHelper(VJdtsetStoreInfo.Tables(0).Rows(0)("CELL_TEL"))
                Else
                    ' With no store row, the page stops after freeing the fonts and pen.
                    ' HasMorePages keeps its default of False and CurrItem is not changed, so the
                    ' job ends with only the heading printed.
                    MessageBox.Show("Your store's details are missing. Please insert your store's information.", "Video Junky", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    aFont.Dispose()
                    BCFont.Dispose()
                    TextFont.Dispose()
                    LabelPen.Dispose()
                    Exit Sub
                End If


                ' Each spacing setting is added to the one before it, so the offsets are
                ' cumulative from the label's top. With TitleSpacing 5, TagSpacing 15 and
                ' BCSpacing 20, the title sits 5 below lblStartY, the reference 20 below and the
                ' barcode 40 below.
                Dim TitleSpace As Integer = CInt(.MyGet("fmt2_TitleSpacing"))
                Dim TagSpace As Integer = TitleSpace + CInt(.MyGet("fmt2_TagSpacing"))
                Dim BCSpace As Integer = TagSpace + CInt(.MyGet("fmt2_BCSpacing"))
                Dim ShopSpace As Integer = BCSpace + CInt(.MyGet("fmt2_ShopNameSpacing"))
                Dim AddressSpace As Integer = ShopSpace + CInt(.MyGet("fmt2_AddressSpacing"))
                Dim CtctPsnSpace As Integer = AddressSpace + CInt(.MyGet("fmt2_ContactPsnSpacing"))
                Dim CtctTelSpace As Integer = CtctPsnSpace + CInt(.MyGet("fmt2_ContactTelSpacing"))

                Dim lbl1X As Integer = CInt(.MyGet("fmt2_L1_StartPos_x"))
                Dim lbl2X As Integer = CInt(.MyGet("fmt2_L2_StartPos_x"))
                Dim lbl3X As Integer = CInt(.MyGet("fmt2_L3_StartPos_x"))
                Dim lblWidth As Integer = CInt(.MyGet("fmt2_lblWidth"))
                Dim lblHeight As Integer = CInt(.MyGet("fmt2_lblHeight"))
                Dim RowSpacing As Integer = CInt(.MyGet("fmt2_RowSpacing_x"))

                Dim TextAlign As String = .MyGet("fmt2_TextAlign")
                Dim BCAlign As String = .MyGet("fmt2_BCAlign")

                Dim MaxLabelsPerPage As Integer = CInt(.MyGet("fmt2_MaxLabelsPerPage"))

                For I As Integer = 0 To Me.lstviewRentals.Items.Count - 1 - CurrItem

                    If I < MaxLabelsPerPage Then

                        CurrItem = CurrItem + 1
                        Label = Label + 1

                        If Label = 1 Then
                            lblStartX = lbl1X
                        ElseIf Label = 2 Then
                            lblStartX = lbl2X
                        ElseIf Label = 3 Then
                            lblStartX = lbl3X
                            Label = 0
                        End If


                        Dim lblWidthF As Single = lblWidth
                        Dim lblHeightF As Single = lblHeight

                        Dim rect As New Pen(Color.Gray)
                        ' Each label gets a gray outline of fmt2_lblWidth by fmt2_lblHeight at its
                        ' start position.
                        e.Graphics.DrawRectangle(rect, CSng(lblStartX), CSng(lblStartY), lblWidthF, lblHeightF)

                        ' An alignment setting other than Centre, Left or Right leaves the
                        ' StringFormat at its default of Near, which is left-aligned for
                        ' left-to-right text.
                        Dim sfTextAlign As New StringFormat
                        Select Case TextAlign
                            Case "Centre"
                                sfTextAlign.Alignment = StringAlignment.Center

                            Case "Left"
                                sfTextAlign.Alignment = StringAlignment.Near
                            Case "Right"
                                sfTextAlign.Alignment = StringAlignment.Far
                        End Select

                        Dim sfBCAlign As New StringFormat
                        Select Case BCAlign
                            Case "Centre"
                                sfBCAlign.Alignment = StringAlignment.Center

                            Case "Left"
                                sfBCAlign.Alignment = StringAlignment.Near
                            Case "Right"
                                sfBCAlign.Alignment = StringAlignment.Far
                        End Select

                        ' Every line's rectangle spans the label's width, so alignment positions
                        ' the text within the label, and each starts at its cumulative offset
                        ' below lblStartY. The full label height is reused as the height of each
                        ' box.
                        Dim recTitle As New RectangleF(lblStartX, lblStartY + TitleSpace, lblWidthF, lblHeightF)
                        Dim recTag As New RectangleF(lblStartX, lblStartY + TagSpace, lblWidthF, lblHeightF)
                        Dim recBarcode As New RectangleF(lblStartX, lblStartY + BCSpace, lblWidthF, lblHeightF)
                        Dim recShop As New RectangleF(lblStartX, lblStartY + ShopSpace, lblWidthF, lblHeightF)
                        Dim recAddress As New RectangleF(lblStartX, lblStartY + AddressSpace, lblWidthF, lblHeightF)
                        Dim recCtctPsn As New RectangleF(lblStartX, lblStartY + CtctPsnSpace, lblWidthF, lblHeightF)
                        Dim recCtctTel As New RectangleF(lblStartX, lblStartY + CtctTelSpace, lblWidthF, lblHeightF)

                        ' The title comes from column 2 and the reference from column 1, the order
                        ' that AddItem, LoadItems and LoadProducts write them in.
                        e.Graphics.DrawString(Me.lstviewRentals.Items(CurrItem - 1).SubItems(2).Text, TextFont, Brushes.Black, recTitle, sfTextAlign)
                        e.Graphics.DrawString(Me.lstviewRentals.Items(CurrItem - 1).SubItems(1).Text, TextFont, Brushes.Black, recTag, sfTextAlign)

                        ' As in the first layout, the reference is wrapped in asterisks for the
                        ' barcode font. It is aligned by fmt2_BCAlign rather than by the text
                        ' alignment.
                        e.Graphics.DrawString("*" + Me.lstviewRentals.Items(CurrItem - 1).SubItems(1).Text + "*", BCFont, Brushes.Black, recBarcode, sfBCAlign)
                        e.Graphics.DrawString(StoreName, TextFont, Brushes.Black, recShop, sfTextAlign)
                        e.Graphics.DrawString(StoreAddress, TextFont, Brushes.Black, recAddress, sfTextAlign)
                        e.Graphics.DrawString("Contact Person: " & StoreCntctPsn, TextFont, Brushes.Black, recCtctPsn, sfTextAlign)
                        e.Graphics.DrawString("Contact Tel: " & StoreCntctTel, TextFont, Brushes.Black, recCtctTel, sfTextAlign)
                        ' The pen and both StringFormat objects are created for every label, so
                        ' they are disposed each time round.
                        rect.Dispose()
                        sfTextAlign.Dispose()
                        sfBCAlign.Dispose()

                        ' Rows advance by RowSpacing only after the third label, matching the
                        ' column cycle above.
                        If Label = 0 Then
                            lblStartY = lblStartY + RowSpacing
                        End If


                    End If

                Next

                aFont.Dispose()
                BCFont.Dispose()
                TextFont.Dispose()
                LabelPen.Dispose()

            End With

            ' The end-of-job rule matches the first layout: CurrItem is reset only once the last
            ' item has been drawn.
            If CurrItem < Me.lstviewRentals.Items.Count Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                CurrItem = 0
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Drawing Barcode Label page", Me.Name.ToString)

        End Try

    End Sub


#End Region


End Class
