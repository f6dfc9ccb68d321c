''' <summary>What the program's BallonError showed last, and events a test raises as the form would.</summary>
Public Module SalesSteps
    ''' <summary>
    ''' Reads the private static field BalloonHelp of SubMain by reflection and returns its Content,
    ''' resolved late-bound at run time. When nothing has set the field yet, it returns an empty
    ''' string rather than failing.
    ''' </summary>
    Public Function Balloon() As String
        Dim help As Object = GetType(SubMain).GetField("BalloonHelp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return If(help Is Nothing, "", help.Content)
    End Function

    ''' <summary>
    ''' Calls the control's protected On&lt;name&gt; method (for example OnEnter or OnValidating) by
    ''' reflection, so the form's handlers run as if the event had fired. The argument must be the
    ''' type that method takes, such as CancelEventArgs for Validating.
    ''' </summary>
    Public Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        target.GetType.GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub
End Module

''' <summary>
''' Puts the class in the xUnit collection "Program", so its tests never run in parallel with other
''' classes in that collection. They all drive the one SubMain main form and the same database.
''' </summary>
<Collection("Program")>
Public Class SalesTests

    ''' <summary>
    ''' The phone is a fixed placeholder. The id is read back by name, so each caller passes a name
    ''' not already in the table, or the lookup could return another supplier's row.
    ''' </summary>
    Private Shared Function NewSupplier(ByVal name As String) As Integer
        Scalar("INSERT INTO VJ_PROD_SUPPLIERS (NAME, PHONE) VALUES (?, '0')", name)
        Return CInt(Scalar("SELECT SUPPL_ID FROM VJ_PROD_SUPPLIERS WHERE NAME = ?", name))
    End Function

    ''' <summary>
    ''' Each product gets its own supplier named after the reference, type Snacks, price 10 and a
    ''' cover path built from the reference. That price explains the later checks: 2 × 10 gives
    ''' LINETOTAL 20, and a voided item costs 10. itemId defaults to 0 unless a rental item is
    ''' passed.
    ''' </summary>
    Private Shared Function NewProduct(ByVal ref As String, ByVal stock As Integer, Optional ByVal itemId As Integer = 0) As Integer
        Scalar("INSERT INTO VJ_PRODUCTS (PROD_REF, PROD_NAME, PROD_TYPE, CURRENT_STOCK, SELLING_PRICE, SUPPL_ID, ITEM_ID, PHOTO_PATH) VALUES (?, ?, 'Snacks', ?, 10, ?, ?, ?)", ref, ref & " name", stock, NewSupplier(ref), itemId, "\Photos\Covers\" & ref & ".jpg")
        Return CInt(Scalar("SELECT PROD_ID FROM VJ_PRODUCTS WHERE PROD_REF = ?", ref))
    End Function

    ''' <summary>
    ''' Opens the product list from the given menu and selects the row whose first column is the
    ''' product id. First throws if that id is not listed. Callers then click cmdOK or cmdDelete on
    ''' the returned window.
    ''' </summary>
    Private Shared Function ProductList(ByVal menu As String, ByVal prodId As Integer) As frmProd_ProductList
        Harness.Click(SubMain.MainForm, menu)
        Dim list As frmProd_ProductList = Harness.OpenForm(Of frmProd_ProductList)()
        list.lstviewProducts.Items.Cast(Of ListViewItem).First(Function(i) i.Text = CStr(prodId)).Selected = True
        Return list
    End Function

    ''' <summary>Opens Transactions > New Sale and adds the products by code; returns the sale window.</summary>
    Private Shared Function Sell(ByVal ParamArray refs() As String) As frmProdSales_NewTrans
        ' The window is captured inside the Run lambda so it can be returned afterwards. It stays
        ' open for Process or for further checks, and the caller must dispose it.
        Dim sale As frmProdSales_NewTrans = Nothing
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_NewSale")
                        sale = Harness.OpenForm(Of frmProdSales_NewTrans)()
                        ' References are added in the order given. A refused reference (unknown or
                        ' already sold) does not stop the loop, so later ones are still tried.
                        For Each ref As String In refs
                            sale.tbxRefNo.Text = ref
                            Harness.Click(sale, "cmdFindnAdd")
                        Next
                    End Sub)
        Return sale
    End Function

    ''' <summary>Tenders enough in cash and processes the sale.</summary>
    Private Shared Sub Process(ByVal sale As frmProdSales_NewTrans)
        ' Disposing here closes the sale window, so the next test opening New Sale gets a fresh
        ' form.
        Harness.Run(Sub()
                        sale.tbxTender.Text = "100"
                        Harness.Click(sale, "cmdProcess")
                        sale.Dispose()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AddSupplierSavesItAndAsksForTheName()
        ' Saving with only a phone must be refused with a balloon and leave Save enabled. A later
        ' save with a name disables the button, which the test treats as saved.
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuProd_AddSuppliers")
                        Dim form As frmProd_Add_Supplier = Harness.OpenForm(Of frmProd_Add_Supplier)()
                        form.tbxPhone.Text = "021 555"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("The supplier naem is missing.", Balloon())
                        Assert.True(form.cmdSave.Enabled)
                        form.tbxSuppName.Text = "Sales Supplier New"
                        form.tbxContactPsn.Text = "Ann"
                        Harness.Click(form, "cmdSave")
                        Assert.False(form.cmdSave.Enabled)
                        form.Dispose()
                    End Sub)
        ' Read after Run returns, to confirm the form wrote the contact together with the phone
        ' typed earlier.
        Assert.Equal("Ann", Scalar("SELECT CONTACT_PSN FROM VJ_PROD_SUPPLIERS WHERE NAME = 'Sales Supplier New' AND PHONE = '021 555'"))
    End Sub

    <Fact>
    Public Sub EditAndDeleteSupplierButNotOneWithProducts()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim id As Integer = NewSupplier("Sales Supplier Edit"), used As Integer = NewSupplier("Sales Supplier Used")
        ' A product pointing at the "used" supplier is what makes the form refuse that deletion
        ' later.
        Scalar("INSERT INTO VJ_PRODUCTS (PROD_REF, SUPPL_ID) VALUES ('SUPPUSED', ?)", used)
        ' Cleared so the Contains checks below only see messages raised by this test.
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuProd_ViewEditSuppliers")
                        Dim form As frmProd_ViewEdit_Suppliers = Harness.OpenForm(Of frmProd_ViewEdit_Suppliers)()
                        ' CLng makes the value the same type as the combo's bound values the test
                        ' expects. A boxed Integer never equals a boxed Long, so the selection
                        ' would not match.
                        form.cmbSuppName.SelectedValue = CLng(id)
                        form.tbxPhone.Text = "011 222"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("011 222", Scalar("SELECT PHONE FROM VJ_PROD_SUPPLIERS WHERE SUPPL_ID = ?", id))
                        form.cmbSuppName.SelectedValue = CLng(used)
                        Harness.Click(form, "cmdDeleteSupplier")
                        form.cmbSuppName.SelectedValue = CLng(id)
                        Harness.Click(form, "cmdDeleteSupplier")
                        form.Dispose()
                    End Sub)
        Assert.Contains("You cannot delete this supplier because there are still products from this supplier", Harness.Dialogs)
        Assert.Contains("The Supplier has been deleted.", Harness.Dialogs)
        ' Count(*) comes back as a Long, so the expected values are written 0L and 1L for
        ' Assert.Equal to match on type as well.
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_PROD_SUPPLIERS WHERE SUPPL_ID = ?", id))
        Assert.Equal(1L, Scalar("SELECT Count(*) FROM VJ_PROD_SUPPLIERS WHERE SUPPL_ID = ?", used))
    End Sub

    <Fact>
    Public Sub ProductTypesAreAddedAndRemovedButNotTwice()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' A pre-existing type gives the form something to delete.
        Scalar("INSERT INTO VJ_LIST_LOOKUPS VALUES ('ProdType', 'Sales Old Type')")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuProd_AddProdTypes")
                        Dim form As frmProd_ProductTypes = Harness.OpenForm(Of frmProd_ProductTypes)()
                        form.tbxProdType.Text = "Sales Drinks"
                        Harness.Click(form, "cmdAdd")
                        form.tbxProdType.Text = "Sales Drinks"
                        Harness.Click(form, "cmdAdd")
                        form.lstviewProdTypes.FindItemWithText("Sales Old Type").Selected = True
                        Harness.Click(form, "cmdDelete")
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
        ' The exact array fixes both the count and the order of dialogs. The first add raises
        ' none, the duplicate add raises the first message, and the delete asks for confirmation.
        Assert.Equal(New String() {"This item is already added!", "Are you sure you want to remove this item?"}, Harness.Dialogs.ToArray)
        Assert.Equal(1L, Scalar("SELECT Count(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'ProdType' AND ListItem = 'Sales Drinks'"))
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_LIST_LOOKUPS WHERE ListItem = 'Sales Old Type'"))
    End Sub

    <Fact>
    Public Sub AddProductWithPictureAndRefuseATakenReference()
        ' SALESTAKEN is inserted first so the form's first save hits a reference that is already
        ' used.
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim supplier As Integer = NewSupplier("Sales Supplier Cola")
        NewProduct("SALESTAKEN", 1)
        ' The cover is expected under the folder from GetConSet(1), named after the product name.
        ' It is deleted first so the final File.Exists proves this save copied the picture.
        ' File.Delete does nothing when the file is absent.
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath, "sales-product.bmp"), cover As String = SubMain.GetConSet(1) & "/Photos/Covers/Sales Cola.jpg"
        IO.File.Delete(cover)
        ' A 4 × 4 bitmap in the temp folder is the file the picture dialog will pick.
        Using image As New Bitmap(4, 4)
            image.Save(picture, Imaging.ImageFormat.Bmp)
        End Using
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuProd_AddProducts")
                        Dim form As frmProd_Add_Products = Harness.OpenForm(Of frmProd_Add_Products)()
                        form.tbxProdName.Text = "Sales Cola"
                        form.tbxRefNo.Text = "SALESTAKEN"
                        form.cmbProdType.Text = "Snacks"
                        form.cmbSuppName.SelectedValue = CLng(supplier)
                        form.tbxSellPrice.Text = "12.50"
                        form.numCurrStock.Value = 20
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Your reference number alreay exists. Please enter a unique reference number.", Balloon())
                        form.tbxRefNo.Text = "SALESCOLA"
                        form.OpenFileDialog1.FileName = picture
                        ' While cmdAddPicture runs, a window whose type is named DialogForm is
                        ' answered by clicking its Open button, taking the preset FileName. Any
                        ' other window is left alone by returning False.
                        Harness.OnDialog = Function(dialog)
                                               If dialog.GetType.Name <> "DialogForm" Then Return False
                                               dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                               Return True
                                           End Function
                        Harness.Click(form, "cmdAddPicture")
                        ' Reset so later dialogs are not answered automatically.
                        Harness.OnDialog = Nothing
                        Harness.Click(form, "cmdSave")
                        Assert.False(form.cmdSave.Enabled)
                        form.Dispose()
                    End Sub)
        ' The typed "12.50" must be stored as 12.5, and both cost columns as zero when the form
        ' gives none.
        Assert.Equal(20L, Scalar("SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_REF = 'SALESCOLA' AND SELLING_PRICE = 12.5 AND PROD_TYPE = 'Snacks' AND COST_PER_ORDER_ITEM = 0 AND ORDER_UNIT_COST = 0"))
        ' The stored path is relative and uses backslashes, while the file itself lives under
        ' GetConSet(1).
        Assert.Equal("\Photos\Covers\Sales Cola.jpg", Scalar("SELECT PHOTO_PATH FROM VJ_PRODUCTS WHERE PROD_REF = 'SALESCOLA'"))
        Assert.True(IO.File.Exists(cover))
    End Sub

    <Theory>
    <InlineData("en-GB", "7.5")>
    <InlineData("de-DE", "7,5")>
    Public Sub EditAndDeleteProducts(ByVal culture As String, ByVal price As String)
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' The culture is part of the reference, so the two runs of the theory create distinct
        ' products.
        Dim ref As String = "SALESEDIT" & culture
        Dim id As Integer = NewProduct(ref, 5), gone As Integer = NewProduct("SALESGONE" & culture, 5)
        Scalar("UPDATE VJ_PRODUCTS SET SELLING_PRICE = NULL WHERE PROD_ID = ?", id) ' a product with no price
        ' A 3 × 5 JPEG at the product's cover path lets the check further down confirm the edit
        ' form loaded this exact image.
        Using cover As New Bitmap(3, 5)
            cover.Save(SubMain.GetConSet(1) & "/Photos/Covers/" & ref & ".jpg", Imaging.ImageFormat.Jpeg)
        End Using
        ' Kept so the thread's culture can be put back at the end of the run.
        Dim was As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Harness.Run(Sub()
                        ' Set inside the run so the forms parse the typed price with this culture.
                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
                        ProductList("mnuProd_ViewEditProducts", id)
                        ' ProductList's result is not kept; OpenForm fetches the same list window
                        ' to click OK.
                        Harness.Click(Harness.OpenForm(Of frmProd_ProductList)(), "cmdOK")
                        Dim form As frmProd_ViewEdit_Products = Harness.OpenForm(Of frmProd_ViewEdit_Products)()
                        Assert.Equal(ref & " name", form.tbxProdName.Text)
                        Assert.Equal(New Size(3, 5), form.picProdPhoto.Image.Size)
                        Harness.Click(form, "cmdEdit")
                        form.tbxProdName.Text = "Sales Edited"
                        form.numReOrderLevel.Value = 3
                        form.tbxSellPrice.Text = price
                        Harness.Click(form, "cmdSave")
                        Assert.True(form.cmdEdit.Enabled)
                        form.Dispose()
                        ' The second product is removed from the list window itself with
                        ' cmdDelete.
                        Dim list As frmProd_ProductList = ProductList("mnuProd_ViewEditProducts", gone)
                        Harness.Click(list, "cmdDelete")
                        list.Dispose()
                        Threading.Thread.CurrentThread.CurrentCulture = was
                    End Sub)
        Assert.Equal(3L, Scalar("SELECT REORDER_LEVEL FROM VJ_PRODUCTS WHERE PROD_ID = ? AND PROD_NAME = 'Sales Edited' AND SELLING_PRICE = 7.5", id))
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_PRODUCTS WHERE PROD_ID = ?", gone))
    End Sub

    <Fact>
    Public Sub AdjustAndReceiveStock()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Starts at stock 5. The adjustment to 7 replaces the level, and receiving 3 adds to it,
        ' giving 7 + 3 = 10. Adding both to the start would give 15 instead.
        Dim id As Integer = NewProduct("SALESSTOCK", 5)
        Harness.Run(Sub()
                        Harness.Click(ProductList("mnuProd_AdjustStockLevel", id), "cmdOK")
                        Dim adjust As frmProd_AdjustStock = Harness.OpenForm(Of frmProd_AdjustStock)()
                        adjust.numQty.Value = 7
                        adjust.cmdSave.PerformClick()
                        Harness.Click(ProductList("mnuProd_ReceiveStock", id), "cmdOK")
                        Dim receive As frmProd_ReceiveStock = Harness.OpenForm(Of frmProd_ReceiveStock)()
                        receive.numQty.Value = 3
                        receive.cmdSave.PerformClick()
                    End Sub)
        Assert.Equal(10L, Scalar("SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?", id))
    End Sub

    <Fact>
    Public Sub NewSaleSavesItLowersStockAndChargesTax()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim id As Integer = NewProduct("SALESELL", 9)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_NewSale")
                        Dim sale As frmProdSales_NewTrans = Harness.OpenForm(Of frmProdSales_NewTrans)()
                        ' The product list opened from the sale window supplies the reference.
                        ' Column 2 of the product's row is copied into the reference box.
                        Harness.Click(sale, "cmdProdList")
                        Dim list As frmProd_ProductList = Harness.OpenForm(Of frmProd_ProductList)()
                        ' Quantity 2 at price 10 is what later yields QTY = 2 and LINETOTAL 20.
                        sale.tbxQty.Text = "2"
                        sale.tbxRefNo.Text = list.lstviewProducts.Items.Cast(Of ListViewItem).First(Function(i) i.Text = CStr(id)).SubItems(2).Text
                        list.Dispose()
                        Harness.Click(sale, "cmdFindnAdd")
                        ' Adding the same product a second time must be refused with the dialog
                        ' asserted after the run, leaving one line.
                        sale.tbxRefNo.Text = "SALESELL"
                        Harness.Click(sale, "cmdFindnAdd")
                        sale.lstviewSaleItems.Items(0).Selected = True
                        ' Setting Text in code fires no focus events, so Enter and Leave are
                        ' raised by hand on the quantity box with the line selected.
                        Raise(sale.tbxQty, "Enter", EventArgs.Empty)
                        Raise(sale.tbxQty, "Leave", EventArgs.Empty)
                        sale.rdoCreditCard.Checked = True
                        ' 30 covers 20 plus tax as long as the tax is at most 10.
                        sale.tbxTender.Text = "30"
                        Harness.Click(sale, "cmdProcess")
                        Assert.False(sale.cmdProcess.Enabled)
                        sale.Dispose()
                    End Sub)
        Assert.Equal(New String() {"This item is already added!. Please adjust the quanity of the existing item if the customer is taking more than 1."}, Harness.Dialogs.ToArray)
        Dim saleId As Object = Scalar("SELECT SALE_ID FROM VJ_PROD_SALES_ITEMS WHERE PROD_ID = ? AND QTY = 2 AND LINETOTAL = 20", id)
        ' The test treats TAX_PERCENT of the active option as a multiplier. For example, 0.15
        ' gives Round(20 × 0.15, 2) = 3 and a total of 23.
        Dim tax As Double = Math.Round(20 * CDbl(Scalar("SELECT TAX_PERCENT FROM VJ_TAX_OPTIONS WHERE ACTIVE")), 2)
        Assert.Equal("Credit Card", Scalar("SELECT PAYMENT_TYPE FROM VJ_PROD_SALES_HEADER WHERE SALE_ID = ? AND SUBTOTAL = 20 AND TAX = ? AND TOTAL_AMOUNT = ?", saleId, tax, 20 + tax))
        ' Stock 9 less the 2 sold leaves 7.
        Assert.Equal(7L, Scalar("SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?", id))
    End Sub

    <Fact>
    Public Sub SaleMarksATransferredCopySoldAndRefusesItAgainUnknownCodesAndBadTenders()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' A rental copy with income 40 is linked to a product of the same reference through
        ' ITEM_ID.
        Scalar("INSERT INTO VJ_RENTAL_ITEMS (TITLE, ITEM_REF, TOTAL_INCOME, ITEM_STATUS) VALUES ('Sales Copy', 'SALESCOPY', 40, 0)")
        Dim item As Integer = CInt(Scalar("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'SALESCOPY'"))
        Dim id As Integer = NewProduct("SALESCOPY", 1, item)
        Harness.Dialogs.Clear()
        Process(Sell("SALESCOPY"))
        Assert.Equal("SOLD", Scalar("SELECT STATUS FROM VJ_PRODUCTS WHERE PROD_ID = ?", id))
        ' Selling the linked product at price 10 adds its price to the copy's income: 40 + 10 =
        ' 50.
        Assert.Equal(50.0, CDbl(Scalar("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", item)))
        ' The sold copy is refused with a dialog and the unknown code with a balloon. The window
        ' stays open for the tender check.
        Dim again As frmProdSales_NewTrans = Sell("SALESCOPY", "NOSUCHREF")
        Assert.Equal("This reference number does not exist.", Balloon())
        ' Only one dialog means the first sale, after the clear, raised none.
        Assert.Equal(New String() {"This item has already been sold."}, Harness.Dialogs.ToArray)
        Harness.Run(Sub()
                        Assert.Equal(0, again.lstviewSaleItems.Items.Count)
                        again.tbxTender.Text = "ten"
                        ' Validating takes CancelEventArgs, so a fresh one is passed for the
                        ' non-numeric tender.
                        Raise(again.tbxTender, "Validating", New ComponentModel.CancelEventArgs)
                        Assert.Equal("Invalid amount", Balloon())
                        again.Dispose()
                    End Sub)
    End Sub

    <Fact>
    Public Sub VoidSaleRecordsItRemovesTheSaleAndRestocks()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim id As Integer = NewProduct("SALESVOID", 4)
        ' Selling one unit lowers stock from 4 to 3. The void must put it back to 4.
        Process(Sell("SALESVOID"))
        Dim saleId As Integer = CInt(Scalar("SELECT SALE_ID FROM VJ_PROD_SALES_ITEMS WHERE PROD_ID = ?", id))
        Dim total As Double = CDbl(Scalar("SELECT TOTAL_AMOUNT FROM VJ_PROD_SALES_HEADER WHERE SALE_ID = ?", saleId))
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_VoidSale")
                        Dim pick As frmVoidTrans_SelectSaleTrans = Harness.OpenForm(Of frmVoidTrans_SelectSaleTrans)()
                        pick.lstviewSaleTrans.Items.Cast(Of ListViewItem).First(Function(i) i.Text = CStr(saleId)).Selected = True
                        ' The selected sale is opened by a double-click on the list rather than a
                        ' button.
                        Harness.Click(pick, "lstviewSaleTrans", "DoubleClick")
                        Dim void As frmVoidTrans_VoidSaleTrans = Harness.OpenForm(Of frmVoidTrans_VoidSaleTrans)()
                        ' Checking the line marks it for voiding.
                        void.lstviewSaleItems.Items(0).Checked = True
                        Harness.Click(void, "cmdVoidTransaction")
                        void.Dispose()
                    End Sub)
        ' The refund message is expected to show the sale total formatted as currency with two
        ' decimals in the current culture.
        Assert.Contains("Refund = " & FormatCurrency(total, 2), Harness.Dialogs)
        ' VOID_COST 10 is the product's price from NewProduct.
        Assert.Equal("SALESVOID name", Scalar("SELECT PROD_NAME FROM VJ_VOIDED_TRANSACTIONS WHERE SALE_ID = ? AND VOID_COST = 10", saleId))
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_PROD_SALES_HEADER WHERE SALE_ID = ?", saleId))
        Assert.Equal(4L, Scalar("SELECT CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?", id))
    End Sub
End Class
