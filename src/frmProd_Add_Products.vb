' Collects the details of one new product and inserts them as a row of VJ_PRODUCTS over the shared
' VJDBConn connection. The caller creates the form, calls LoadCustomerTypes and GetSuppliers to
' fill the two lookup combos, and then shows it, as cmdNew_Click does. AddFromFile copies a chosen
' picture into the Photos\Covers folder as a JPEG and records its relative path in PhotoPath,
' which Save later writes. Save checks the required fields and that the reference is unused,
' inserts the row, and then locks the form so that only New or Close remain. The three price boxes
' share tempval through their Enter, Leave and Validating handlers.
Imports System.Data.OleDb
Imports System.Math
Imports System.IO

Public Class frmProd_Add_Products

    ''' <summary>
    ''' Owned by the form and shown in picProdPhoto; LoadUnlockedPhoto replaces it and disposes the
    ''' previous one.
    ''' </summary>
    Dim m_Bitmap As Bitmap      'Bitmap used to store the graphics
    ''' <summary>
    ''' Relative to the GetConSet(1) root folder and set only after AddFromFile saves a cover; it
    ''' stays Nothing when no picture was added, and Save then writes an empty string.
    ''' </summary>
    Dim PhotoPath As String
    ''' <summary>
    ''' Shared by all three price boxes, so it holds the last numeric value taken by whichever box
    ''' was entered most recently.
    ''' </summary>
    Dim tempval As Double

    Private Sub frmProd_Add_Products_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        ' The two cost boxes start as formatted zero, so they already hold a value for Save to
        ' convert even if the user never edits them.
        Me.tbxCostPerItem.Text = FormatCurrency(0, 2)
        Me.tbxCostPerOrderUnit.Text = FormatCurrency(0, 2)
    End Sub

    Private Sub frmProd_Add_Products_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Disposes the previous bitmap once the new file is read, so repeated loads do not keep old
    ''' images alive.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the new file's contents into a Bitmap.
        Dim temp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose of any current m_Bitmap.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' Make an unlocked copy of the bitmap.
        m_Bitmap = New Bitmap(temp.Width, temp.Height)
        ' Reading all bytes first leaves the file closed, and drawing the decoded image into a
        ' fresh bitmap means the result depends on neither the stream nor the file.
        Dim g As Graphics = Graphics.FromImage(m_Bitmap)
        g.DrawImage(temp, 0, 0, temp.Width, temp.Height)
        g.Dispose()
        temp.Dispose()

        ' Display the result.
        picProdPhoto.Image = m_Bitmap
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim reader As New clsConfigSettingClass
            ' The settings file sits beside the executable, and every value below is looked up in
            ' it by key.
            reader.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Both flags match only the exact upper-case text TRUE; any other value, including
            ' lower case, leaves the default look.
            If reader.MyGet("EnableColourScheme") = "TRUE" Then

                If reader.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts HTML-style values such as #336699 or a
                    ' named colour.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(reader.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                Dim ctrl As Control
                ' Only the controls held directly in BlendPanel1's Controls collection are set;
                ' the loop does not descend into their children.
                For Each ctrl In Me.BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(reader.MyGet("FontColour"))
                Next


                Dim BlendDir As String
                BlendDir = reader.MyGet("BlendDir")

                ' A BlendDir other than the four names handled leaves the panel's existing blend
                ' unchanged; each case reads StartColour and EndColour the same way.
                If BlendDir = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(reader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(reader.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(reader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(reader.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(reader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(reader.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(reader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(reader.MyGet("EndColour")))
                End If

                Me.Refresh()
            End If

        Catch ex As Exception
            ' Any exception, such as a colour string FromHtml cannot parse, is reported here, and
            ' the form keeps whatever styling was applied before the failure.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Function CheckRefIsUnique(ByVal RefNo As String) As Boolean
        Try
            Dim SQL As String
            ' Counts the rows that already use the reference; OleDb binds the ? marker by
            ' position, so the parameter name is only a label.
            SQL = "SELECT Count(PROD_REF) FROM VJ_PRODUCTS WHERE ( PROD_REF = ? )"
            Dim cmdCheck As New OleDbCommand(SQL, VJDBConn)
            cmdCheck.Parameters.AddWithValue("@PROD_REF", RefNo)

            Dim CountVar As Integer = cmdCheck.ExecuteScalar()
            ' For example, if one product already has reference A100, the count is 1 and the
            ' result is False.
            If CountVar > 0 Then
                CheckRefIsUnique = False
            Else
                CheckRefIsUnique = True
            End If
        Catch ex As Exception
            ' If the query throws, the function returns its default value of False, so Save treats
            ' the reference as taken and stops.
            AppErrors(ex.Message, ex.Source.ToString, "Checking if the Ref NO# is unique", Me.Name.ToString)
        End Try
    End Function

    Friend Sub LoadCustomerTypes()
        Try
            Dim SQL As String
            SQL = "SELECT ListItem FROM  VJ_LIST_LOOKUPS WHERE Type = 'ProdType'"
            Dim CustCat As New OleDbDataAdapter(SQL, VJDBConn)
            Dim dsCustCat As New DataSet()
            CustCat.Fill(dsCustCat)

            ' Only DisplayMember is set, so Save stores the chosen list text itself as PROD_TYPE.
            Me.cmbProdType.DataSource = dsCustCat.Tables(0)
            Me.cmbProdType.DisplayMember = "ListItem"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub GetSuppliers()
        Try

            Dim SupplsCat As New OleDbDataAdapter("Select NAME, SUPPL_ID From VJ_PROD_SUPPLIERS", VJDBConn)
            Dim dsSupplsCat As New DataSet()
            SupplsCat.Fill(dsSupplsCat)

            Me.cmbSuppName.DataSource = dsSupplsCat.Tables(0)
            Me.cmbSuppName.DisplayMember = "NAME"
            ' ValueMember makes SelectedValue return SUPPL_ID, and Save writes that number rather
            ' than the displayed name.
            Me.cmbSuppName.ValueMember = "SUPPL_ID"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub

    Private Sub AddFromFile()
        WaitCursor()
        Dim CoverBitmap As Bitmap = Nothing
        Try
            ' A name is required first because it becomes the cover's file name.
            If Me.tbxProdName.Text = "" Then
                tbxProdName.Focus()
                BallonError("Video Junky", "Please enter the Products name.", Me.tbxProdName)
            Else
                ' The cover is saved under this root folder, but PhotoPath keeps only the part
                ' after the root.
                Dim DirRoot As String = GetConSet(1)
                'Set the start dir
                OpenFileDialog1.InitialDirectory = DirRoot & "\Photos\Covers"
                OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"

                'Get file name.
                Dim result As DialogResult = OpenFileDialog1.ShowDialog()

                'Load file.
                If result = DialogResult.OK Then
                    'Dispose of any current bitmap.
                    If Not CoverBitmap Is Nothing Then CoverBitmap.Dispose()

                    'Load the new file's contents into a Bitmap.
                    Dim temp As New Bitmap(OpenFileDialog1.FileName)

                    'Make an unlocked copy of the bitmap.
                    CoverBitmap = New Bitmap(temp.Width, temp.Height)
                    ' Constructing a bitmap from a file name keeps the file locked while temp
                    ' lives, so the image is copied into CoverBitmap and temp is disposed before
                    ' anything is written.
                    Dim g As Graphics = Graphics.FromImage(CoverBitmap)
                    g.DrawImage(temp, 0, 0, temp.Width, temp.Height)
                    g.Dispose()
                    temp.Dispose()

                    'Save file
                    If IO.File.Exists(DirRoot & "\Photos\Covers\" & tbxProdName.Text & ".jpg") = True Then
                        ' The file name comes only from the product name, so a cover saved earlier
                        ' under the same name triggers this prompt; Cancel keeps the old file and
                        ' leaves PhotoPath as it was.
                        Dim Message As DialogResult
                        Message = MessageBox.Show("This method copies the selected file to the Video Junky file system." & Chr(13) & Chr(10) & _
                        "This file already exists. Would you like to overwrite it?", "Video Junky Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                        If Message = Windows.Forms.DialogResult.Cancel Then
                            ' Exit Sub still runs the Finally block, so the cover bitmap is
                            ' disposed and the cursor restored.
                            Exit Sub
                        End If
                    End If
                    ' Whatever the source format, the cover is re-encoded as JPEG, and File.Create
                    ' truncates any existing file at that path.
                    Using cover As IO.Stream = IO.File.Create(DirRoot & "\Photos\Covers\" & tbxProdName.Text & ".jpg")
                        CoverBitmap.Save(cover, Imaging.ImageFormat.Jpeg)
                    End Using

                    'Display the result.
                    LoadUnlockedPhoto(DirRoot & "\Photos\Covers\" & tbxProdName.Text & ".jpg")
                    ' For example, for a product named Widget the stored value is
                    ' \Photos\Covers\Widget.jpg, without the root folder.
                    PhotoPath = "\Photos\Covers\" & tbxProdName.Text & ".jpg"
                    Refresh()

                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Browse For Picture", Me.Name.ToString)
        Finally
            ' The picture box shows m_Bitmap, read back from disk, so disposing CoverBitmap here
            ' does not affect the displayed image.
            If Not CoverBitmap Is Nothing Then CoverBitmap.Dispose()
            RestoreCursor()
        End Try
    End Sub

    Private Sub Save()
        WaitCursor()
        Try
            Dim SQL As String
            ' The inner Try reports errors, while the outer Finally restores the cursor on every
            ' path, including each Exit Sub below.
            Try
                ' The checks run in screen order and stop at the first gap, so the database lookup
                ' at the end runs only once all four fields hold text.
                If tbxProdName.Text = "" Then
                    BallonError("Video Junky: Products", "Please enter your new products name", Me.tbxProdName)
                    tbxProdName.Focus()
                    Exit Sub
                ElseIf tbxRefNo.Text = "" Then
                    BallonError("Video Junky: Products", "Please enter your new products reference number", Me.tbxRefNo)
                    tbxRefNo.Focus()
                    Exit Sub
                ElseIf cmbProdType.Text = "" Then
                    BallonError("Video Junky: Products", "Please select the type of product. If no items appear in this list then you need to add product types from the products menu.", Me.cmbProdType)
                    cmbProdType.Focus()
                    Exit Sub
                ElseIf cmbSuppName.Text = "" Then
                    BallonError("Video Junky: Products", "Please select the supplier. If no items appear in this list then you need to add product types from the products menu.", Me.cmbSuppName)
                    cmbSuppName.Focus()
                    Exit Sub
                ElseIf CheckRefIsUnique(tbxRefNo.Text) = False Then
                    BallonError("Video Junky: Products", "Your reference number alreay exists. Please enter a unique reference number.", Me.tbxRefNo)
                    tbxRefNo.Focus()
                    Exit Sub
                Else
                    ' LAST_UPD_DTE is written as a literal (day/month/two-digit year, then 24-hour
                    ' time), so the statement names 17 columns but has only 16 ? markers.
                    SQL = "INSERT INTO VJ_PRODUCTS " & _
                        " (PROD_TYPE, COMMENTS, COST_PER_ORDER_ITEM, CURRENT_STOCK, " & _
                        " LAST_UPD_DTE, LAST_UPD_PSN, ORDER_TO_LEVEL, ORDER_UNIT_COST, " & _
                        " ORDER_UNIT_ITEM_COUNT, PHOTO_PATH, PROD_NAME, PROD_REF, REORDER_LEVEL, " & _
                        " SELLING_PRICE, SUPPL_ID, SUPPL_STOCK_CODE, TAX_APPLIED) " & _
                        " VALUES (?, ?, ?, ?, '" & _
                        Format(Now, "dd/MM/yy HH:mm") & "', " & _
                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? )"

                    ' OleDb ignores these names and binds by position, so the AddWithValue calls
                    ' must stay in the same order as the ? markers, with LAST_UPD_DTE skipped.
                    Dim cmdInsert As New OleDbCommand(SQL, VJDBConn)
                    cmdInsert.Parameters.AddWithValue("@PROD_TYPE", cmbProdType.Text)
                    cmdInsert.Parameters.AddWithValue("@COMMENTS", tbxComments.Text)
                    ' CDbl throws on text it cannot convert; the Catch below then reports the
                    ' error and no row is inserted.
                    cmdInsert.Parameters.AddWithValue("@COST_PER_ORDER_ITEM", CDbl(tbxCostPerItem.Text))
                    cmdInsert.Parameters.AddWithValue("@CURRENT_STOCK", CInt(numCurrStock.Value))
                    ' If(CurrUser, "") sends an empty string instead of Nothing when no current
                    ' user is set.
                    cmdInsert.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))
                    cmdInsert.Parameters.AddWithValue("@ORDER_TO_LEVEL", CInt(numOrderToLevel.Value))
                    cmdInsert.Parameters.AddWithValue("@ORDER_UNIT_COST", CDbl(tbxCostPerOrderUnit.Text))
                    cmdInsert.Parameters.AddWithValue("@ORDER_UNIT_ITEM_COUNT", CInt(numNoItemsPerUnit.Value))
                    cmdInsert.Parameters.AddWithValue("@PHOTO_PATH", If(PhotoPath, ""))
                    cmdInsert.Parameters.AddWithValue("@PROD_NAME", tbxProdName.Text)
                    cmdInsert.Parameters.AddWithValue("@PROD_REF", tbxRefNo.Text)
                    cmdInsert.Parameters.AddWithValue("@REORDER_LEVEL", CInt(numReOrderLevel.Value))
                    cmdInsert.Parameters.AddWithValue("@SELLING_PRICE", CDbl(tbxSellPrice.Text))
                    ' SelectedValue is the SUPPL_ID bound in GetSuppliers.
                    cmdInsert.Parameters.AddWithValue("@SUPPL_ID", cmbSuppName.SelectedValue)
                    cmdInsert.Parameters.AddWithValue("@SUPPL_STOCK_CODE", tbxSuppStockCode.Text)
                    cmdInsert.Parameters.AddWithValue("@TAX_APPLIED", chbApplyTax.Checked)

                    Dim RecAff As Short
                    RecAff = cmdInsert.ExecuteNonQuery()

                    ' Once a row is inserted, the inputs and the Save and picture buttons are
                    ' locked, so this form cannot insert the same entry again; New opens a fresh
                    ' form instead.
                    If RecAff > 0 Then
                        grpProdDescription.Enabled = False
                        grpSuppInfo.Enabled = False
                        grpStock.Enabled = False
                        grpComments.Enabled = False
                        cmdSave.Enabled = False
                        cmdAddPicture.Enabled = False
                        cmdNew.Enabled = True
                    End If
                End If
            Catch ex As Exception
                AppErrors(ex.Message, ex.Source.ToString, "Saving Product", Me.Name.ToString)
            End Try
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


    Private Sub cmdAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPicture.Click
        AddFromFile()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        WaitCursor()
        Try
            ' The new instance gets the same MDI parent and its lookups filled before Show, and
            ' only then does this form close; if anything throws first, this form stays open.
            Dim frmProd_Add_Products As New frmProd_Add_Products()
            With frmProd_Add_Products
                .MdiParent = MainForm
                .LoadCustomerTypes()
                .GetSuppliers()
                .Show()
            End With
            Me.Close()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Opening New Product Form", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''Selling Price
    'Format SELLING PRICE (Text)Box
    Private Sub tbxSellPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxSellPrice.Validating
        ' FormatCurrency uses two decimals and the current culture. Under a culture whose currency
        ' symbol is R, an entry of 12.5 becomes "R 12.50", as the cost boxes show zero at startup.
        Try
            ' WinForms raises Leave before Validating, so text that was cleared or made
            ' non-numeric has already been replaced by tempval by the time it is formatted here.
            If IsNumeric(Me.tbxSellPrice.Text) Then Me.tbxSellPrice.Text = FormatCurrency(Me.tbxSellPrice.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxSellPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Enter
        Try
            ' Stores the current value and empties the box for fresh typing; if the text is not
            ' numeric, tempval keeps whatever the previously entered box stored.
            If IsNumeric(Me.tbxSellPrice.Text) Then tempval = Me.tbxSellPrice.Text
            Me.tbxSellPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxSellPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Leave
        Try
            ' Blank or non-numeric input falls back to tempval, written back as plain number text
            ' such as 12.5, which Validating then formats as currency.
            If Me.tbxSellPrice.Text = "" Or Not IsNumeric(Me.tbxSellPrice.Text) Then Me.tbxSellPrice.Text = tempval
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub

    'Cost Per Item

    'Format Cost Per Item (Text)Box
    Private Sub tbxCostPerItem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPerItem.Validating
        Try
            ' Uses the same formatting as the selling price; Save reads this text back with CDbl
            ' as COST_PER_ORDER_ITEM.
            If IsNumeric(Me.tbxCostPerItem.Text) Then Me.tbxCostPerItem.Text = FormatCurrency(Me.tbxCostPerItem.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPerItem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerItem.Enter
        Try
            ' Overwrites the tempval shared with the other two price boxes.
            If IsNumeric(Me.tbxCostPerItem.Text) Then tempval = Me.tbxCostPerItem.Text
            Me.tbxCostPerItem.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPerItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerItem.Leave
        Try
            ' Restores the value this box stored on Enter, unless the text was not numeric on
            ' entry.
            If Me.tbxCostPerItem.Text = "" Or Not IsNumeric(Me.tbxCostPerItem.Text) Then Me.tbxCostPerItem.Text = tempval
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub

    'Cost per Order Unit

    'Format Cost Per Order Unit (Text)Box
    Private Sub tbxCostPerOrderUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPerOrderUnit.Validating
        Try
            ' Save reads this box with CDbl as ORDER_UNIT_COST.
            If IsNumeric(Me.tbxCostPerOrderUnit.Text) Then Me.tbxCostPerOrderUnit.Text = FormatCurrency(Me.tbxCostPerOrderUnit.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPerOrderUnit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerOrderUnit.Enter
        Try
            ' Overwrites tempval in the same way as the other price boxes.
            If IsNumeric(Me.tbxCostPerOrderUnit.Text) Then tempval = Me.tbxCostPerOrderUnit.Text
            Me.tbxCostPerOrderUnit.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxCostPerOrderUnit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerOrderUnit.Leave
        Try
            ' Blank or non-numeric entries fall back to tempval before Validating formats the box.
            If Me.tbxCostPerOrderUnit.Text = "" Or Not IsNumeric(Me.tbxCostPerOrderUnit.Text) Then Me.tbxCostPerOrderUnit.Text = tempval
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub

    Private Sub numCurrStock_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCurrStock.Enter
        ' Selecting the whole text on entry lets typing replace the current number instead of
        ' adding to it.
        Me.numCurrStock.Select(0, Me.numCurrStock.Text.Length)
    End Sub

    Private Sub numNoItemsPerUnit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNoItemsPerUnit.Enter
        ' Uses the same select-all as the stock box; Save reads Value as ORDER_UNIT_ITEM_COUNT.
        Me.numNoItemsPerUnit.Select(0, Me.numNoItemsPerUnit.Text.Length)
    End Sub

    Private Sub numOrderToLevel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOrderToLevel.Enter
        ' Uses the same select-all; Save reads Value as ORDER_TO_LEVEL.
        Me.numOrderToLevel.Select(0, Me.numOrderToLevel.Text.Length)
    End Sub

    Private Sub numReOrderLevel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numReOrderLevel.Enter
        ' Uses the same select-all; Save reads Value as REORDER_LEVEL.
        Me.numReOrderLevel.Select(0, Me.numReOrderLevel.Text.Length)
    End Sub

End Class
