' Lets the user look up a rental item by its tag number, choose a new reference and a selling
' price, and turn the rental into a stock product. LoadRentalDetails fills the read-only boxes and
' the cover picture, and stores the cover path in PhotoPath. Transfer depends on those boxes and
' on PhotoPath, so a tag must be found before it runs. Transfer then runs its checks, asks for
' confirmation and writes both tables inside one transaction. The selling-price handlers share
' tempval so that a blank or non-numeric entry falls back to the last numeric price.
Imports System.Data.OleDb
Public Class frmRentals_TransferToStock

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Variables "

    ''' <summary>
    ''' Cover path exactly as stored in COVER_PATH; set by LoadRentalDetails and later written to
    ''' the new product's PHOTO_PATH.
    ''' </summary>
    Private PhotoPath As String
    ''' <summary>
    ''' Bitmap currently shown in picCover; LoadUnlockedPhoto owns it and disposes it before making
    ''' a replacement.
    ''' </summary>
    Private m_Bitmap As Bitmap
    ''' <summary>
    ''' Last numeric selling price seen when the price box gained focus; it starts at 0, so leaving
    ''' an empty box on first entry restores 0.
    ''' </summary>
    Private tempval As Double

#End Region
#Region " Form Load and Closing "

    Private Sub frmRentals_TransferToStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmRentals_TransferToStock_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

#End Region
#Region " Setting Colour Scheme & checking if Unique item "

    ''' <summary>
    ''' Colours are applied only when the config value EnableColourScheme is exactly "TRUE";
    ''' otherwise the designer defaults stay. Any read or colour-parse error goes to AppErrors
    ''' rather than stopping the form load.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim Settings As New clsConfigSettingClass
            Settings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If Settings.MyGet("EnableColourScheme") = "TRUE" Then
                If Settings.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(Settings.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel1 get the font colour; controls nested deeper
                ' keep their own.
                For Each ctl As Control In Me.BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(Settings.MyGet("FontColour"))
                Next

                ' Only the four exact direction names change the blend; any other value leaves the
                ' current blend in place.
                Dim strBlend As String = Settings.MyGet("BlendDir")
                If strBlend = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(Settings.MyGet("StartColour")), ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                ElseIf strBlend = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(Settings.MyGet("StartColour")), ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                ElseIf strBlend = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(Settings.MyGet("StartColour")), ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                ElseIf strBlend = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(Settings.MyGet("StartColour")), ColorTranslator.FromHtml(Settings.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when RefNo matches no PROD_REF in VJ_PRODUCTS and no ITEM_REF in
    ''' VJ_RENTAL_ITEMS. Transfer later writes the new reference into both tables, so each table
    ''' must be checked. If a query throws, the error is reported and the Boolean default False is
    ''' returned, so Transfer treats the reference as taken and stops.
    ''' </summary>
    Private Function CheckRefIsUnique(ByVal RefNo As String, ByVal ItemID As String) As Boolean
        Try
            Dim strSearch As String = "SELECT Count(PROD_REF) FROM VJ_PRODUCTS WHERE ( PROD_REF = ? )"
            Dim commSearch As New OleDb.OleDbCommand(strSearch, VJDBConn)
            commSearch.Parameters.AddWithValue("?", RefNo)
            Dim ProdCount As Integer = commSearch.ExecuteScalar()

            strSearch = "SELECT Count(ITEM_REF) FROM VJ_RENTAL_ITEMS WHERE ( ITEM_REF = ? )"
            commSearch = New OleDb.OleDbCommand(strSearch, VJDBConn)
            commSearch.Parameters.AddWithValue("?", RefNo)
            Dim RentCount As Integer = commSearch.ExecuteScalar()

            ' For example, counts of 0 and 1 give False because the reference already tags a
            ' rental item.
            If ProdCount > 0 Or RentCount > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Checking if the Ref NO# is unique", Me.Name.ToString)
        End Try

    End Function

    ''' <summary>
    ''' A rental counts as transferred when any VJ_PRODUCTS row has the same ITEM_ID, because
    ''' Transfer inserts the product with the rental's ITEM_ID. On an exception the Boolean default
    ''' False is returned after the error is reported.
    ''' </summary>
    Private Function IsRentalAlreadyTransferred(ByVal ItemID As String) As Boolean
        Try
            Dim strSearch As String = "SELECT Count(ITEM_ID) FROM VJ_PRODUCTS WHERE ( ITEM_ID = ? )"
            Dim commSearch As New OleDb.OleDbCommand(strSearch, VJDBConn)
            commSearch.Parameters.AddWithValue("?", ItemID)
            Dim ProdCount As Integer = commSearch.ExecuteScalar()

            If ProdCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Checking if the rental is already a product", Me.Name.ToString)
        End Try

    End Function

#End Region
#Region " Loading Details "

    ''' <summary>
    ''' Reading every byte into a MemoryStream first closes the file before the Bitmap is built.
    ''' Drawing into a fresh Bitmap means the shown image no longer depends on that stream, so the
    ''' file stays free to be replaced or deleted.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the actual Bitmap.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        ' Dispose of any existing Bitmaps.
        If (Not (m_Bitmap Is Nothing)) Then m_Bitmap.Dispose()
        ' Make the version the user can modify.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        ' Only the copy in m_Bitmap outlives this method. The previous copy is disposed on the next
        ' load, once the next file has been read.
        Dim gr_dest As Graphics = Graphics.FromImage(m_Bitmap)
        gr_dest.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr_dest.Dispose()

        ' Free the original Bitmap.
        bm.Dispose()

        ' Display the result.
        Me.picCover.Image = m_Bitmap
        ' StretchImage fits covers of any size to the picture box, ignoring aspect ratio.
        Me.picCover.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Looks up the typed tag number and fills the details panel. Transfer relies on tbxItemTagNo,
    ''' tbxItemID, tbxTitle and PhotoPath being set here.
    ''' </summary>
    Private Sub LoadRentalDetails()
        WaitCursor()
        Try
            If Me.tbxTagNo.Text = "" Then
                BallonError("Video Junky", "Please enter/scan a rental tag number to transfer.", tbxTagNo)
                Me.tbxTagNo.Focus()
                Exit Sub
            End If

            ' The inner join means a rental item with no matching header row is reported as not
            ' found.
            Dim strSearch As String = "SELECT VJ_RENTAL_ITEM_HEADER.COVER_PATH, VJ_RENTAL_ITEMS.ITEM_ID, " & _
                                      "VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                                      "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_COST, " & _
                                      "VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_STATUS  " & _
                                      "FROM VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON " & _
                                      "VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID  " & _
                                      "WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ? )"

            Dim commSearch As New OleDb.OleDbDataAdapter(strSearch, VJDBConn)
            commSearch.SelectCommand.Parameters.AddWithValue("?", Me.tbxTagNo.Text)
            Dim dsSearch As New DataSet
            commSearch.Fill(dsSearch)

            ' Only the first matching row is used if several items share the tag.
            If dsSearch.Tables(0).Rows.Count > 0 Then
                ' Stored cover paths are relative; GetConSet(1) supplies the prefix they are
                ' joined to.
                Dim ConStr As String = GetConSet(1)
                Me.tbxItemTagNo.Text = dsSearch.Tables(0).Rows(0).Item("ITEM_REF")
                Me.tbxTitle.Text = dsSearch.Tables(0).Rows(0).Item("TITLE")
                Me.tbxItemID.Text = dsSearch.Tables(0).Rows(0).Item("ITEM_ID")
                Me.tbxRentalType.Text = dsSearch.Tables(0).Rows(0).Item("ITEM_TYPE")
                Me.tbxCostPrice.Text = FormatCurrency(dsSearch.Tables(0).Rows(0).Item("ITEM_COST"), 2)
                Me.tbxRentalStatus.Text = dsSearch.Tables(0).Rows(0).Item("ITEM_RENTL_STATUS")
                ' The checkbox mirrors ITEM_STATUS; Transfer later sets that column to FALSE in
                ' the database.
                Me.chbAvtive.Checked = dsSearch.Tables(0).Rows(0).Item("ITEM_STATUS")

                PhotoPath = NullHelper(dsSearch.Tables(0).Rows(0).Item("COVER_PATH"))
                If System.IO.File.Exists(ConStr & PhotoPath) Then
                    LoadUnlockedPhoto(ConStr & PhotoPath)
                Else
                    ' The fallback cover is read straight from a file stream that is not closed
                    ' here, unlike the copy made by LoadUnlockedPhoto.
                    Me.picCover.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(ConStr & "\Photos\System Photos\No Cover.png"))
                End If
                ' Focus moves to the selling price, which fires its Enter handler and clears the
                ' box.
                Me.tbxSellPrice.Focus()
            Else
                BallonError("Video Junky", "This tag number does not exist.", tbxTagNo)
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading the rentals details", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

#End Region
#Region " Transferring the rental to stock "

    ''' <summary>
    ''' Checks run in a fixed order, and each failure shows a message and returns. A tag must be
    ''' loaded, the item must not already be a product, and the new reference must be non-empty and
    ''' unused. Only a Yes to the confirmation starts the database work; No and Cancel do nothing.
    ''' </summary>
    Private Sub Transfer()

        WaitCursor()
        Try

            ' tbxItemTagNo is filled only by a successful lookup, so this checks that
            ' LoadRentalDetails found an item, not just that a tag was typed.
            If Me.tbxItemTagNo.Text = "" Then
                BallonError("Video Junky", "Please enter/scan a rental tag number to transfer.", tbxTagNo)
                Me.tbxTagNo.Focus()
                Exit Sub
            End If

            If IsRentalAlreadyTransferred(Me.tbxItemID.Text) Then
                MessageBox.Show("This rental is a stock item already.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxTagNo.Focus()
                Exit Sub
            End If

            If Me.tbxNewRef.Text = "" Then
                BallonError("Video Junky", "Please enter a new reference number.", tbxTagNo)
                Me.tbxNewRef.Focus()
                Exit Sub
            End If

            If Not CheckRefIsUnique(Me.tbxNewRef.Text, Me.tbxItemID.Text) Then
                MessageBox.Show("This reference number is being used by another product or rental item.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxTagNo.Focus()
                Exit Sub
            End If

            'Asking The User Whether They Want to Save it.
            Dim dResult As DialogResult
            dResult = MessageBox.Show("Are you sure you want to transfer this rental item to a stock item?", "Video Junky: Rental Transfers", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Yes Then
                ' Both statements share this transaction, so a failure in either, including the
                ' price conversion, rolls back the rental update too.
                Dim traTrans As OleDbTransaction = VJDBConn.BeginTransaction()
                Try
                    Dim sqlInsert As String
                    Dim Effects As Int16
                    Dim commInsert As OleDbCommand

                    ' The rental keeps its row but is marked inactive and re-tagged with the new
                    ' reference, so its old tag no longer finds it.
                    sqlInsert = "UPDATE VJ_RENTAL_ITEMS " & _
                                "SET ITEM_REF = ? , " & _
                                    "ITEM_STATUS = FALSE " & _
                                "WHERE ITEM_ID  = ?"
                    commInsert = New OleDbCommand(sqlInsert, VJDBConn)
                    commInsert.Parameters.AddWithValue("?", Me.tbxNewRef.Text)
                    commInsert.Parameters.AddWithValue("?", Me.tbxItemID.Text)
                    commInsert.Transaction = traTrans
                    Effects = commInsert.ExecuteNonQuery()

                    ' Placeholders are bound by position, in this order: ITEM_ID, LAST_UPD_PSN,
                    ' PHOTO_PATH, PROD_NAME, PROD_REF, SELLING_PRICE. The timestamp is built into
                    ' the SQL text as a "dd/MM/yy HH:mm" string. The new product starts with stock
                    ' 1, reorder level 0 and product type 'Rental Items'.
                    sqlInsert = _
                        "INSERT INTO VJ_PRODUCTS " & _
                        " (ITEM_ID, PROD_TYPE, COST_PER_ORDER_ITEM, CURRENT_STOCK, " & _
                        " LAST_UPD_DTE, LAST_UPD_PSN, ORDER_TO_LEVEL, ORDER_UNIT_COST, " & _
                        " ORDER_UNIT_ITEM_COUNT, PHOTO_PATH, PROD_NAME, PROD_REF, REORDER_LEVEL, " & _
                        " SELLING_PRICE )" & _
                    " VALUES (" & _
                        " ?" & _
                        ",'Rental Items', " & _
                        " 0 , " & _
                        " 1, '" & Format(Now, "dd/MM/yy HH:mm") & "', ?, " & _
                        " 0 , 0 , 1 , " & _
                        " ?, " & _
                        " ?, " & _
                        " ?, 0, " & _
                        " ?" & _
                        ")"
                    commInsert = New OleDbCommand(sqlInsert, VJDBConn)
                    commInsert.Parameters.AddWithValue("?", Me.tbxItemID.Text)
                    ' If() with two arguments swaps Nothing for an empty string, so a missing user
                    ' or cover path is stored as "" instead of failing the parameter binding.
                    commInsert.Parameters.AddWithValue("?", If(CurrUser, ""))
                    commInsert.Parameters.AddWithValue("?", If(Me.PhotoPath, ""))
                    commInsert.Parameters.AddWithValue("?", Me.tbxTitle.Text)
                    commInsert.Parameters.AddWithValue("?", Me.tbxNewRef.Text)
                    ' CDbl throws on text it cannot convert, such as a blank box; that exception
                    ' goes to the inner Catch, which rolls back the UPDATE as well.
                    commInsert.Parameters.AddWithValue("?", CDbl(Me.tbxSellPrice.Text))
                    commInsert.Transaction = traTrans
                    Effects = Effects + commInsert.ExecuteNonQuery()

                    traTrans.Commit()

                    dResult = MessageBox.Show("Rental item transferred successfully!" & vbCrLf & _
                                              "Would you like to transfer another rental item?", _
                                              "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                    ' To transfer another item, a fresh instance of this form is opened under
                    ' MainForm and this one closes, so no earlier state carries over. Any error
                    ' while doing so is ignored.
                    If dResult = Windows.Forms.DialogResult.Yes Then
                        Try
                            With New frmRentals_TransferToStock
                                .MdiParent = MainForm
                                .Show()
                            End With
                            Me.Close()
                            Exit Try
                        Catch
                        End Try
                    Else
                        ' After a transfer that is not followed by another, both groups are
                        ' disabled so the same item cannot be submitted twice from this form.
                        Me.grpProdDetails.Enabled = False
                        Me.grpEnterTagNo.Enabled = False
                    End If

                Catch ex As Exception
                    ' Rollback undoes the UPDATE when the INSERT, the conversion or the commit
                    ' fails. The error is then reported with its own context text.
                    traTrans.Rollback()
                    AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Transferring Rentals to Stock", Me.Name.ToString)
                End Try
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Transferring Rental to Stock", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

#End Region
#Region " Toolbar buttons "

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Wired to cmdTransfer despite the method name.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        Transfer()
    End Sub

    Private Sub cmdFindnAdd_Click() Handles cmdFindnAdd.Click
        LoadRentalDetails()
    End Sub

#End Region
#Region " Validating the selling price "

    ''' <summary>
    ''' WinForms raises Leave before Validating, so text restored by the Leave handler is formatted
    ''' here as well. For example, a typed "12.5" becomes the current culture's currency text with
    ''' two decimals; non-numeric text is left as is.
    ''' </summary>
    Private Sub tbxSellPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxSellPrice.Validating
        Try
            If IsNumeric(Me.tbxSellPrice.Text) Then
                Me.tbxSellPrice.Text = FormatCurrency(Me.tbxSellPrice.Text, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The box is cleared on entry for fresh typing, but a numeric value is saved first so it can
    ''' be restored on Leave.
    ''' </summary>
    Private Sub tbxSellPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Enter
        Try
            If IsNumeric(Me.tbxSellPrice.Text) Then
                tempval = CDbl(Me.tbxSellPrice.Text)
            End If
            Me.tbxSellPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' An empty or non-numeric entry is replaced by tempval. For example, if the box held 4.5 on
    ''' entry and the user types "abc", Leave writes 4.5 back and Validating then formats it.
    ''' </summary>
    Private Sub tbxSellPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Leave
        Try
            If Me.tbxSellPrice.Text = "" Or Not IsNumeric(Me.tbxSellPrice.Text) Then
                Me.tbxSellPrice.Text = tempval
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try

    End Sub

#End Region

End Class
