' Lets a user view and edit one product record in an OLE DB database, with its photo, supplier,
' stock and price fields. The caller sets Prod_ID, fills the product type and supplier lists, then
' calls GetProductDetails to copy the stored row into the controls. Edit unlocks the field groups,
' and Save checks the input and the reference's uniqueness before writing every field back with
' one UPDATE, then locks the form again. PhotoPath and Prod_ID carry state between loading,
' choosing a picture and saving, and the three price boxes share tempval while one of them has
' focus.
Imports System.IO
Imports System.Data.sqlclient
Imports System.Data.OleDb
Public Class frmProd_ViewEdit_Products

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Form Variables"
    ''' <summary>
    ''' The bitmap shown in picProdPhoto. LoadUnlockedPhoto replaces it and releases the previous
    ''' one first.
    ''' </summary>
    Private m_Bitmap As System.Drawing.Bitmap
    ''' <summary>
    ''' The photo path relative to the base folder from GetConSet(1). GetProductDetails or
    ''' AddFromFile sets it, and Save writes it to PHOTO_PATH, using an empty string when it is
    ''' Nothing.
    ''' </summary>
    Private PhotoPath As String
    ''' <summary>
    ''' Set by the caller before Save runs. It is the key in the UPDATE's WHERE clause, and
    ''' CheckRefIsUnique uses it to leave out the product's own row.
    ''' </summary>
    Friend Prod_ID As String
    ''' <summary>
    ''' Holds the last numeric value of whichever price box was entered, so that its Leave handler
    ''' can put it back. All three price boxes share this one field.
    ''' </summary>
    Private tempval As Double
#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Flicker free render of the product Photo in the picProdPhoto control
    ''' </summary>
    ''' <param name="file_name"></param>
    ''' <remarks></remarks>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the file into a temporary bitmap.
        Dim tmp As New Bitmap(New MemoryStream(File.ReadAllBytes(file_name)))
        ' Dispose of the old bitmap if there is one.
        If m_Bitmap IsNot Nothing Then m_Bitmap.Dispose()
        ' Copy the temporary bitmap into m_Bitmap.
        m_Bitmap = New Bitmap(tmp.Width, tmp.Height)
        ' The image is redrawn onto a new bitmap because a Bitmap built from a stream needs that
        ' stream for its whole life. The copy also means the file on disk is never locked, so
        ' AddFromFile can overwrite it later.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(tmp, 0, 0, tmp.Width, tmp.Height)
        gr.Dispose()
        tmp.Dispose()
        ' Display the result.
        picProdPhoto.Image = m_Bitmap
    End Sub
    ''' <summary>
    ''' Applies the colours from Video_Junky.config in the startup folder, but only when
    ''' EnableColourScheme is exactly "TRUE". Otherwise the designer's colours stay as they are.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim myobj As New Video_Junky_2006.clsConfigSettingClass
            myobj.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If myobj.MyGet("EnableColourScheme") = "TRUE" Then
                If myobj.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' Colour values are parsed as HTML colour text, such as "#336699" or a named
                    ' colour. A value that cannot be parsed throws, and the catch block reports
                    ' it.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(myobj.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Set the font colour
                Dim ctrl As Control
                ' Sets the font colour on the panel's direct child controls only. Controls nested
                ' inside group boxes keep their own colour unless the group box passes its colour
                ' on.
                For Each ctrl In Me.BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(myobj.MyGet("FontColour"))
                Next
                ' Set the background colour
                Dim strBlendDirection As String
                strBlendDirection = myobj.MyGet("BlendDir")
                ' A BlendDir value that matches none of the four cases leaves the panel's blend
                ' unchanged.
                Select Case strBlendDirection
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                        ColorTranslator.FromHtml(myobj.MyGet("StartColour")), ColorTranslator.FromHtml(myobj.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                        ColorTranslator.FromHtml(myobj.MyGet("StartColour")), ColorTranslator.FromHtml(myobj.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                        ColorTranslator.FromHtml(myobj.MyGet("StartColour")), ColorTranslator.FromHtml(myobj.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                        ColorTranslator.FromHtml(myobj.MyGet("StartColour")), ColorTranslator.FromHtml(myobj.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            Video_Junky_2006.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the product type combo to the lookup rows of type 'ProdType'. No ValueMember is set,
    ''' so Save stores the combo's Text as PROD_TYPE.
    ''' </summary>
    Friend Sub LoadProductTypes()
        ' Purpose:          Populate list box with Product Types
        ' Date-Written:     2004

        Try
            Dim strSQL As String = "SELECT ListItem FROM  VJ_LIST_LOOKUPS WHERE Type = 'ProdType'"
            Dim MyDataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            Dim MyDataSet1 As New DataSet
            MyDataAdapter.Fill(MyDataSet1)
            cmbProdType.DataSource = MyDataSet1.Tables(0)
            cmbProdType.DisplayMember = "ListItem"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the supplier combo with SUPPL_ID as its value. This must run before GetProductDetails,
    ''' because setting SelectedValue only picks a row when that ID is already in the bound list.
    ''' </summary>
    Friend Sub GetSuppliers()
        ' Purpose:          Populate list box with Suppliers
        ' Date-Written:     2004
        Try
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter( _
            "Select NAME, SUPPL_ID From VJ_PROD_SUPPLIERS", VJDBConn)
            Dim SupplierDS As New DataSet
            adapter.Fill(SupplierDS)
            cmbSuppName.DataSource = SupplierDS.Tables(0)
            cmbSuppName.DisplayMember = "NAME"
            cmbSuppName.ValueMember = "SUPPL_ID"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one product by ID and copies its columns into the controls. If no row matches, Rows(0)
    ''' throws, and the catch block reports it without changing any fields.
    ''' </summary>
    Friend Sub GetProductDetails(ByVal ProductId As String)
        WaitCursor()
        Try
            Dim WaveFilePath As String = GetConSet(1)
            ' OLE DB matches '?' placeholders by position, so the parameter name passed to
            ' AddWithValue does not matter here.
            Dim strSQL As String = "SELECT * FROM VJ_PRODUCTS WHERE PROD_ID = ?"
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            adapter.SelectCommand.Parameters.AddWithValue("@PROD_ID", ProductId)
            Dim ProductsDS As New DataSet

            adapter.Fill(ProductsDS)
            tbxProdName.Text = NullHelper(ProductsDS.Tables(0).Rows(0).Item("PROD_NAME"))
            tbxRefNo.Text = NullHelper(ProductsDS.Tables(0).Rows(0).Item("PROD_REF"))
            cmbProdType.Text = NullHelper(ProductsDS.Tables(0).Rows(0).Item("PROD_TYPE"))
            ' A NULL selling price leaves the box empty. Any other value is shown as currency with
            ' two decimals, so 12.5 becomes 12.50 with the current culture's currency symbol.
            tbxSellPrice.Text = If(IsDBNull(ProductsDS.Tables(0).Rows(0).Item("SELLING_PRICE")), "", FormatCurrency(ProductsDS.Tables(0).Rows(0).Item("SELLING_PRICE"), 2))
            ' Unlike the text columns, these values are assigned without a NULL check.
            chbApplyTax.Checked = ProductsDS.Tables(0).Rows(0).Item("TAX_APPLIED")
            cmbSuppName.SelectedValue = ProductsDS.Tables(0).Rows(0).Item("SUPPL_ID")
            tbxSuppStockCode.Text = NullHelper(ProductsDS.Tables(0).Rows(0).Item("SUPPL_STOCK_CODE"))
            tbxCostPerOrderUnit.Text = FormatCurrency(ProductsDS.Tables(0).Rows(0).Item("ORDER_UNIT_COST"), 2)
            tbxCostPerItem.Text = FormatCurrency(ProductsDS.Tables(0).Rows(0).Item("COST_PER_ORDER_ITEM"), 2)
            numNoItemsPerUnit.Value = ProductsDS.Tables(0).Rows(0).Item("ORDER_UNIT_ITEM_COUNT")
            tbxComments.Text = NullHelper(ProductsDS.Tables(0).Rows(0).Item("COMMENTS"))
            numCurrStock.Value = ProductsDS.Tables(0).Rows(0).Item("CURRENT_STOCK")
            numReOrderLevel.Value = ProductsDS.Tables(0).Rows(0).Item("REORDER_LEVEL")
            numOrderToLevel.Value = ProductsDS.Tables(0).Rows(0).Item("ORDER_TO_LEVEL")
            PhotoPath = NullHelper(ProductsDS.Tables(0).Rows(0).Item("PHOTO_PATH"))
            ' The stored relative path is joined to the base folder. For example,
            ' "\Photos\Covers\Popcorn.jpg" is appended to the configured folder. When that file is
            ' missing, the stock imgProduct image is shown instead.
            If File.Exists(WaveFilePath & PhotoPath) Then
                LoadUnlockedPhoto(WaveFilePath & PhotoPath)
            Else
                picProdPhoto.Image() = imgProduct.Image
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Product Details", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies an image chosen by the user into the covers folder as "&lt;product name&gt;.jpg" and
    ''' shows it. The product name becomes the file name, which is why an empty name stops this
    ''' method before the dialog opens.
    ''' </summary>
    Private Sub AddFromFile()
        WaitCursor()
        Dim bmpCover As Bitmap = Nothing
        Try
            If tbxProdName.Text = "" Then
                tbxProdName.Focus()
                BallonError("Video Junky", "Please enter the Products name.", tbxProdName)
                Exit Sub
            End If
            Dim WaveFilePath As String = GetConSet(1)
            ' The file dialog opens in the covers folder. It accepts BMP, JPG and GIF files, and
            ' all of them are saved again as JPEG.
            OpenFileDialog1.InitialDirectory = WaveFilePath & "\Photos\Covers"
            OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Dispose of the old bitmap if there is one.
                If bmpCover IsNot Nothing Then bmpCover.Dispose()
                ' Load the file into a temporary bitmap.
                Dim tmp As New Bitmap(OpenFileDialog1.FileName)
                ' Copy the temporary bitmap into bmpCover.
                bmpCover = New Bitmap(tmp.Width, tmp.Height)
                Dim gr As Graphics = Graphics.FromImage(bmpCover)
                gr.DrawImage(tmp, 0, 0, tmp.Width, tmp.Height)
                gr.Dispose()
                tmp.Dispose()
                ' The target file is named after the product. If a file with that name already
                ' exists, choosing Cancel leaves both the file and the current photo unchanged.
                If File.Exists(WaveFilePath & "\Photos\Covers\" & tbxProdName.Text & ".jpg") Then
                    Dim result As DialogResult = MessageBox.Show("This method copies the selected file to the Video Junky file system." & vbNewLine & _
                    "This file already exists. Would you like to overwrite it?", _
                    "Video Junky Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    If result = DialogResult.Cancel Then Exit Sub
                End If
                ' File.Create truncates an existing file before the JPEG is written. The Using
                ' block closes the stream before LoadUnlockedPhoto reads the file back.
                Using cover As Stream = File.Create(WaveFilePath & "\Photos\Covers\" & tbxProdName.Text & ".jpg")
                    bmpCover.Save(cover, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using

                ' Set the product photo
                LoadUnlockedPhoto(WaveFilePath & "\Photos\Covers\" & tbxProdName.Text & ".jpg")
                ' Only the relative part is kept. This matches what GetProductDetails expects when
                ' it adds the base folder in front.
                PhotoPath = "\Photos\Covers\" & tbxProdName.Text & ".jpg"
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Browse For Picture", Me.Name.ToString)
        Finally
            If bmpCover IsNot Nothing Then bmpCover.Dispose()
            RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Counts the other products that use this reference, with the current Prod_ID left out. Saving
    ''' a product with its own unchanged reference therefore counts 0 and passes.
    ''' </summary>
    Private Function CheckRefIsUnique(ByVal RefNo As String) As Boolean
        ' ---------------------------------------------------------------
        ' Procedure:    CheckRefIsUnique
        ' Purpose:      To check that the product reference number is unique
        ' Date-Written: 2004
        ' ---------------------------------------------------------------
        Try
            Dim strSQL As String = "SELECT Count(PROD_REF) FROM VJ_PRODUCTS WHERE ( PROD_REF = ? ) AND (PROD_ID <> ? ) "
            Dim MyConn As New OleDbCommand(strSQL, VJDBConn)
            MyConn.Parameters.AddWithValue("@PROD_REF", RefNo)
            MyConn.Parameters.AddWithValue("@PROD_ID", Prod_ID)
            ' For example, if one other product already uses "REF01", the count is 1 and the
            ' method returns False. If the query throws, the error is reported and the function
            ' ends without a Return, so it yields Boolean's default, False. Save then treats the
            ' reference as taken.
            Dim CountofRecords As Integer = MyConn.ExecuteScalar
            If CountofRecords > 0 Then
                Return False ' reference exists in the db
            Else
                Return True ' reference does not exist in DB
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Checking if the Ref NO# is unique", Me.Name.ToString)
        End Try
    End Function
#End Region

#Region "Main Save Code"
    ''' <summary>
    ''' Checks the fields in order: name, reference, type, supplier, then reference uniqueness. It
    ''' stops at the first failure with a balloon on that control. Only after all checks pass does
    ''' it run the UPDATE.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            If tbxProdName.Text = "" Then
                BallonError("Video Junky: Products", "Please enter your new products name", tbxProdName)
                Me.tbxProdName.Focus()
                Exit Sub
            End If
            If tbxRefNo.Text = "" Then
                BallonError("Video Junky: Products", "Please enter your new products reference number", tbxRefNo)
                Me.tbxRefNo.Focus()
                Exit Sub
            End If
            If cmbProdType.Text = "" Then
                BallonError("Video Junky: Products", "Please select the type of product. If no items appear in this list then you need to add product types from the products menu.", cmbProdType)
                Me.cmbProdType.Focus()
                Exit Sub
            End If
            If cmbSuppName.Text = "" Then
                BallonError("Video Junky: Products", "Please select the supplier. If no items appear in this list then you need to add product types from the products menu.", cmbSuppName)
                Me.cmbSuppName.Focus()
                Exit Sub
            End If
            If CheckRefIsUnique(tbxRefNo.Text) = False Then
                BallonError("Video Junky: Products", "Your reference number alreay exists. Please enter a unique reference number.", tbxRefNo)
                tbxRefNo.Focus()
                Exit Sub
            End If
            ' Numbers are formatted with the invariant culture so the SQL always uses '.' as the
            ' decimal point. The update time is written as two-digit day, month and year plus
            ' 24-hour time. TAX_APPLIED is written as the Boolean's text.
            Dim strSQL As String = "UPDATE VJ_PRODUCTS  SET " & _
                           " COMMENTS = ?, " & _
                           "COST_PER_ORDER_ITEM = " & CDbl(tbxCostPerItem.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                           ",  LAST_UPD_DTE = '" & Format(Now(), "dd/MM/yy HH:mm") & "', " & _
                           "LAST_UPD_PSN = ?, " & _
                           "ORDER_TO_LEVEL = " & CDec(numOrderToLevel.Value) & _
                           ",  ORDER_UNIT_COST = " & CDbl(tbxCostPerOrderUnit.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                           ", ORDER_UNIT_ITEM_COUNT = " & CDec(numNoItemsPerUnit.Value) & _
                           ", PHOTO_PATH = ?" & _
                           ",  PROD_NAME = ?, " & _
                           "PROD_REF = ?, " & _
                           "PROD_TYPE = ?" & _
                           ",  REORDER_LEVEL = " & CDec(numReOrderLevel.Value) & ", " & _
                           "SELLING_PRICE = " & CDbl(tbxSellPrice.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                           "SUPPL_ID = " & cmbSuppName.SelectedValue & ", " & _
                           " SUPPL_STOCK_CODE = ?, " & _
                           "TAX_APPLIED = " & (chbApplyTax.Checked) & "  WHERE (PROD_ID = ? ) "
            ' The '?' placeholders are bound by position. The parameters below must therefore stay
            ' in the same order as the placeholders in the SQL: COMMENTS, LAST_UPD_PSN,
            ' PHOTO_PATH, PROD_NAME, PROD_REF, PROD_TYPE, SUPPL_STOCK_CODE, PROD_ID.
            Dim MyConn As New OleDbCommand(strSQL, VJDBConn)
            MyConn.Parameters.AddWithValue("@COMMENTS", tbxComments.Text)
            MyConn.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))
            MyConn.Parameters.AddWithValue("@PHOTO_PATH", If(PhotoPath, ""))
            MyConn.Parameters.AddWithValue("@PROD_NAME", tbxProdName.Text)
            MyConn.Parameters.AddWithValue("@PROD_REF", tbxRefNo.Text)
            MyConn.Parameters.AddWithValue("@PROD_TYPE", cmbProdType.Text)
            MyConn.Parameters.AddWithValue("@SUPPL_STOCK_CODE", tbxSuppStockCode.Text)
            MyConn.Parameters.AddWithValue("@PROD_ID", Prod_ID)
            Dim i As Short = MyConn.ExecuteNonQuery()
            ' A row count above zero means Prod_ID matched a row. The form then goes back to
            ' read-only, and Edit is the only way back in. If no row matched, the form stays
            ' editable.
            If i > 0 Then
                grpProdDescription.Enabled = False
                grpSuppInfo.Enabled = False
                grpStock.Enabled = False
                grpComments.Enabled = False
                Me.cmdSave.Enabled = False
                Me.cmdAddPicture.Enabled = False
                Me.cmdEdit.Enabled = True

            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Product", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
#End Region

#Region "Command Bar Events"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    Private Sub cmdAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPicture.Click
        AddFromFile()
    End Sub
    ''' <summary>
    ''' Reverses the locking that a successful Save applies. It enables the four groups, Save and
    ''' Add Picture, and disables Edit itself.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        WaitCursor()
        Try
            Me.cmdSave.Enabled = True
            Me.cmdAddPicture.Enabled = True
            grpProdDescription.Enabled = True
            grpSuppInfo.Enabled = True
            grpComments.Enabled = True
            grpStock.Enabled = True
            cmdEdit.Enabled = False
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Enabling edit", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
#End Region

#Region "Validating Price tbx"
    ''' <summary>
    ''' Runs after Leave has already put back a value, so the box is reformatted as currency with
    ''' two decimals. For example, 7.5 becomes 7.50 with the currency symbol.
    ''' </summary>
    Private Sub tbxSellPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxSellPrice.Validating
        Try
            If IsNumeric(tbxSellPrice.Text) = True Then
                tbxSellPrice.Text = FormatCurrency(tbxSellPrice.Text, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the current numeric value in tempval, then clears the box so the user types a fresh
    ''' value. If the box held non-numeric text, tempval keeps whatever value was stored last,
    ''' possibly from another price box.
    ''' </summary>
    Private Sub tbxSellPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Enter
        Try
            If IsNumeric(tbxSellPrice.Text) = True Then
                tempval = CDbl(tbxSellPrice.Text)
            End If
            tbxSellPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxSellPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSellPrice.Leave
        Try
            ' An empty or non-numeric entry is replaced with the value kept on Enter. For example,
            ' typing "abc" restores 12.5, which Validating then formats.
            If tbxSellPrice.Text = "" Or IsNumeric(tbxSellPrice.Text) = False Then
                tbxSellPrice.Text = tempval
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Selling Price", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the two after it do the same Enter, Leave and Validating work for the
    ''' cost-per-item box.
    ''' </summary>
    Private Sub tbxCostPerItem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPerItem.Validating
        Try
            If IsNumeric(tbxCostPerItem.Text) = True Then
                tbxCostPerItem.Text = FormatCurrency(tbxCostPerItem.Text, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxCostPerItem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerItem.Enter
        Try
            If IsNumeric(tbxCostPerItem.Text) = True Then
                tempval = CDbl(tbxCostPerItem.Text)
            End If
            tbxCostPerItem.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxCostPerItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerItem.Leave
        Try
            If tbxCostPerItem.Text = "" Or IsNumeric(tbxCostPerItem.Text) = False Then
                tbxCostPerItem.Text = tempval
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Item", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the two after it do the same Enter, Leave and Validating work for the
    ''' cost-per-order-unit box.
    ''' </summary>
    Private Sub tbxCostPerOrderUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPerOrderUnit.Validating
        Try
            If IsNumeric(tbxCostPerOrderUnit.Text) = True Then
                tbxCostPerOrderUnit.Text = FormatCurrency(tbxCostPerOrderUnit.Text, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxCostPerOrderUnit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerOrderUnit.Enter
        Try
            If IsNumeric(tbxCostPerOrderUnit.Text) = True Then
                tempval = CDbl(tbxCostPerOrderUnit.Text)
            End If
            tbxCostPerOrderUnit.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxCostPerOrderUnit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPerOrderUnit.Leave
        Try
            If tbxCostPerOrderUnit.Text = "" Or IsNumeric(tbxCostPerOrderUnit.Text) = False Then
                tbxCostPerOrderUnit.Text = tempval
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Cost Per Order Unit", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "On Enter Select All"
    ''' <summary>
    ''' Selects all the text on entry, so that typing replaces the number instead of adding to it.
    ''' The next three handlers do the same for the other stock counters.
    ''' </summary>
    Private Sub numCurrStock_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCurrStock.Enter
        numCurrStock.Select(0, numCurrStock.Text.Length)
    End Sub
    Private Sub numNoItemsPerUnit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNoItemsPerUnit.Enter
        numNoItemsPerUnit.Select(0, numNoItemsPerUnit.Text.Length)
    End Sub
    Private Sub numOrderToLevel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOrderToLevel.Enter
        numOrderToLevel.Select(0, numOrderToLevel.Text.Length)
    End Sub
    Private Sub numReOrderLevel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numReOrderLevel.Enter
        numReOrderLevel.Select(0, numReOrderLevel.Text.Length)
    End Sub
#End Region
    Private Sub frmProd_ViewEdit_Products_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ---------------------------------------------------------------
        ' Procedure:    Form_Load
        ' Purpose:      To run when the form loads
        ' Date-Written: 2004
        ' ---------------------------------------------------------------
        SubMain.StyleXP(Me)
        ' Runs after the general styling, so the configured colours are applied on top of it.
        SetColourScheme()
    End Sub
    Private Sub frmProd_ViewEdit_Products_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' ---------------------------------------------------------------
        ' Procedure:    Form_Closing
        ' Purpose:      To run when the form closes
        ' Date-Written: 2004
        ' ---------------------------------------------------------------
    End Sub
End Class
