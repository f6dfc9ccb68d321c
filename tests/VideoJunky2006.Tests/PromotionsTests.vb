''' <summary>
''' Drives the promotion screens through the main menu and checks the VJ_RENTAL_PROMOTIONS rows they
''' leave behind. Category and Promotion seed rows straight into the database and return their ids.
''' EditAndDelete and Row then use those ids to find the same promotion in an editor's
''' lstviewPromoViewer list. The rental, cross-category and half-price tests share EditAndDelete and
''' NewCross, each passing its own menu name and the PROMO_NAME kind it expects; the customer-type
''' tests drive their forms directly. Each test logs in with the seeded user first and checks the
''' stored rows after the form work.
''' </summary>
<Collection("Program")>
Public Class PromotionsTests

    ''' <summary>
    ''' Adds a rental category (cost 10, late fee 5, late time 12:00, cutoff 18:00) and returns its
    ''' CATEGORY_ID by looking the name back up. For that lookup to find the new row, callers pass
    ''' names no other test uses, such as kind &amp; " edited" or kind &amp; " first".
    ''' </summary>
    Private Shared Function Category(ByVal name As String) As Long
        Scalar("INSERT INTO VJ_RENTAL_CATEGORIES (RENTL_CATEGORY, RENTL_COST, LATE_FEE, LATE_TIME, RETURN_CUTOFF_TIME, CATEGORY_DESC) VALUES (?, 10, 5, '12:00', '18:00', 'Promotions')", name)
        Return CLng(Scalar("SELECT CATEGORY_ID FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = ?", name))
    End Function

    ''' <summary>
    ''' Seeds a promotion named kind: two items over one day at a total of 20, on Mondays, applying
    ''' to ALL with a discount of 10. The one category fills both CATEGORY_1 and CATEGORY_2, and
    ''' custType is blank unless given. It returns the highest PROMO_ID, taken as the id of the row
    ''' just inserted.
    ''' </summary>
    Private Shared Function Promotion(ByVal kind As String, Optional ByVal category As Long = 1, Optional ByVal custType As String = "") As Long
        Scalar("INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, NO_OF_ITEMS, CATEGORY_1, CATEGORY_2, RENTAL_DAYS, TOTAL_PRICE, MON, APPLY_TO, CustType, Discount) VALUES (?, 2, ?, ?, 1, 20, 1, 'ALL', ?, 10)", kind, category, category, custType)
        Return CLng(Scalar("SELECT Max(PROMO_ID) FROM VJ_RENTAL_PROMOTIONS"))
    End Function

    ''' <summary>
    ''' Finds the editor's list row whose text is the promotion id, so id 7 matches the row reading
    ''' "7". First throws when the promotion is not listed, which fails the test.
    ''' </summary>
    Private Shared Function Row(ByVal form As Form, ByVal id As Long) As ListViewItem
        Return CType(Harness.Part(form, "lstviewPromoViewer"), ListView).Items.Cast(Of ListViewItem).First(Function(i) i.Text = CStr(id))
    End Function

    ''' <summary>In a promotion editor a promotion shows its category; a number of items that is not a number is
    ''' not taken, a number is saved; then the promotion is deleted (and, when asked, all of its kind).</summary>
    Private Shared Sub EditAndDelete(Of T As Form)(ByVal menu As String, ByVal kind As String, Optional ByVal all As Boolean = False)
        ' The category name carries the kind, so the rental, cross-category and half-price runs
        ' each get their own category to expect in cmdRentalCat1.
        Dim cat As Long = Category(kind & " edited"), id As Long = Promotion(kind, cat)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, menu)
                        Dim form As T = Harness.OpenForm(Of T)()
                        ' Selecting the row loads the promotion into the editor, which is what
                        ' fills cmdRentalCat1 and tbxNoOfItems below.
                        Row(form, id).Selected = True
                        Assert.Equal(cat, CType(Harness.Part(form, "cmdRentalCat1"), ComboBox).SelectedValue)
                        Dim items As TextBox = Harness.Part(form, "tbxNoOfItems")
                        ' A valid count is typed before the non-numeric one. The save then storing
                        ' 4, instead of the seeded 2, shows that "four" was refused and the 4
                        ' kept.
                        items.Text = "4"
                        items.Text = "four"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal(4L, Scalar("SELECT NO_OF_ITEMS FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID = ?", id))
                        ' Deleting removes the selected promotion. For the rental kind,
                        ' mnuDeleteAll afterwards must clear every remaining row of that kind,
                        ' which the caller then checks.
                        Harness.Click(form, "mnuDelete")
                        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID = ?", id))
                        If all Then Harness.Click(form, "mnuDeleteAll")
                        form.Dispose()
                    End Sub)
    End Sub

    ''' <summary>A new cross-category promotion: refused without a number of items, then saved with both categories.</summary>
    Private Shared Sub NewCross(ByVal menu As String, ByVal kind As String)
        ' Two distinct categories, so the saved row proves CATEGORY_1 and CATEGORY_2 come from
        ' their own combo boxes and are not copied from one.
        Dim first As Long = Category(kind & " first"), second As Long = Category(kind & " second")
        DialogChain.Through(SubMain.MainForm, menu, Sub(form)
                                                        ' Saving with no number of items must raise the
                                                        ' balloon message.
                                                        Harness.Click(form, "cmdSave")
                                                        Assert.Equal("Please enter the number of items", Balloon())
                                                        Dim closing As Boolean
                                                        ' The flag records whether the form starts closing;
                                                        ' save-and-close without a number of items must
                                                        ' leave it open.
                                                        AddHandler form.FormClosing, Sub() closing = True
                                                        Harness.Click(form, "cmdSaveAndClose")
                                                        Assert.False(closing)
                                                        CType(Harness.Part(form, "tbxNoOfItems"), TextBox).Text = "2"
                                                        CType(Harness.Part(form, "cmdRentalCat1"), ComboBox).SelectedValue = first
                                                        CType(Harness.Part(form, "cmdRentalCat2"), ComboBox).SelectedValue = second
                                                        Harness.Click(form, "cmdSaveAndClose")
                                                    End Sub)
        ' Exactly one row with the kind as PROMO_NAME, two items and both categories. APPLY_TO
        ' reads 'ALL' although the form never set it.
        Assert.Equal(1L, Scalar("SELECT Count(*) FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = ? AND NO_OF_ITEMS = 2 AND CATEGORY_1 = ? AND CATEGORY_2 = ? AND APPLY_TO = 'ALL'", kind, first, second))
    End Sub

    <Fact>
    Public Sub NewRentalPromotionIsSavedOnceItHasTheNumberOfItems()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' A fresh category, so the saved row can be matched by CATEGORY_1.
        Dim cat As Long = Category("Promo rental")
        DialogChain.Through(SubMain.MainForm, "mnuRentalPromo_New", Sub(f)
                                                                        Dim form As frmPromotions_NewRentalPromo = f
                                                                        Harness.Click(form, "cmdSave")
                                                                        Assert.Equal("Please enter the number of items", Balloon())
                                                                        Dim closing As Boolean
                                                                        AddHandler form.FormClosing, Sub() closing = True
                                                                        Harness.Click(form, "cmdSaveAndClose")
                                                                        Assert.False(closing)
                                                                        form.tbxNoOfItems.Text = "3"
                                                                        form.tbxDays.Text = "2"
                                                                        form.tbxPrice.Text = "25"
                                                                        form.cmdRentalCat.SelectedValue = cat
                                                                        ' Only Friday is ticked, so the saved row must have
                                                                        ' FRI set and MON clear.
                                                                        form.chbFri.Checked = True
                                                                        Harness.Click(form, "cmdSaveAndClose")
                                                                    End Sub)
        ' The new-rental form saves under PROMO_NAME 'RENTAL PROMOTIONS' with the price, days,
        ' items and category typed above.
        Assert.Equal(25.0, CDbl(Scalar("SELECT TOTAL_PRICE FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'RENTAL PROMOTIONS' AND CATEGORY_1 = ? AND NO_OF_ITEMS = 3 AND RENTAL_DAYS = 2 AND FRI AND NOT MON AND APPLY_TO = 'ALL'", cat)))
    End Sub

    <Fact>
    Public Sub RentalPromotionsAreEditedDeletedAndAllDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' A second promotion of the same kind, never opened in the editor. Only mnuDeleteAll can
        ' remove it, so the zero count below depends on that menu.
        Promotion("RENTAL PROMOTIONS")
        EditAndDelete(Of frmPromotions_EditRentalPromo)("mnuRentalPromo_ViewEdit", "RENTAL PROMOTIONS", True)
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'RENTAL PROMOTIONS'"))
    End Sub

    <Fact>
    Public Sub NewCrossCategoryPromotion()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' The cross-category kind, with its own menu and categories named after it.
        NewCross("mnuCrossCatPromo_New", "CROSS CATEGORY")
    End Sub

    <Fact>
    Public Sub CrossCategoryPromotionIsEditedAndDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        EditAndDelete(Of frmPromotions_EditCrossRentalPromo)("mnuCrossCatPromo_ViewEdit", "CROSS CATEGORY")
    End Sub

    <Fact>
    Public Sub NewHalfPricePromotion()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Half price goes through the same new-form steps as cross-category; only the menu and the
        ' expected PROMO_NAME differ.
        NewCross("mnuCrossCatPromo_HalpPrice_New", "HALF PRICE")
    End Sub

    <Fact>
    Public Sub HalfPricePromotionIsEditedAndDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        EditAndDelete(Of frmPromotions_EditCrossRentalPromo_Halfprice)("mnuCrossCatPromo_HalpPrice_Edit", "HALF PRICE")
    End Sub

    <Fact>
    Public Sub NewCustomerTypeDiscountNeedsCustomersAndAPercentage()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Adds 'Promo Gold' to the customer-type lookup list so the new form's cmbCustType can
        ' offer it.
        Scalar("INSERT INTO VJ_LIST_LOOKUPS VALUES ('CustType', 'Promo Gold')")
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuCustTypeDisc_New")
                        Dim form As frmPromotions_NewCustTypeDisc = Harness.OpenForm(Of frmPromotions_NewCustTypeDisc)()
                        form.cmbCustType.Text = "Promo Gold"
                        form.tbxDisc.Text = "15"
                        ' The first save has a type and 15% but no customers chosen, so it is
                        ' refused with the balloon.
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Please select which customers this discount should be applied to.", Balloon())
                        Harness.Click(form, "cmdSaveAndClose")
                        ' Save-and-close refused for the same reason leaves the form undisposed.
                        Assert.False(form.IsDisposed)
                        form.cmdApply_To.Text = "Contract Customers"
                        ' 150 is outside 0 to 100 and must be refused; the 15 typed next is
                        ' accepted.
                        form.tbxDisc.Text = "150"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Invalid %. Please enter a numric discount value (between 0 and 100)", Balloon())
                        form.tbxDisc.Text = "15"
                        Harness.Click(form, "cmdSave")
                        ' A disabled cmdSave is the sign that the save went through.
                        Assert.False(form.cmdSave.Enabled)
                        form.Dispose()
                    End Sub)
        Assert.Equal(15.0, CDbl(Scalar("SELECT Discount FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_NAME = 'CUSTOMER TYPE' AND CustType = 'Promo Gold' AND APPLY_TO = 'Contract Customers'")))
    End Sub

    <Fact>
    Public Sub CustomerTypeDiscountIsEditedWithinAHundredAndDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Seeded with CustType 'Promo Silver', APPLY_TO 'ALL' and only the Monday flag; the edit
        ' below adds Sunday and changes who it applies to.
        Dim id As Long = Promotion("CUSTOMER TYPE", custType:="Promo Silver")
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuCustTypeDisc_Edit")
                        Dim form As frmPromotions_EditCustTypeDisc = Harness.OpenForm(Of frmPromotions_EditCustTypeDisc)()
                        Row(form, id).Selected = True
                        form.tbxDisc.Text = "25"
                        ' 150 is over a hundred and is not taken, so the 25 typed before it is
                        ' what gets saved.
                        form.tbxDisc.Text = "150"
                        form.chbSun.Checked = True
                        form.cmbApply_To.Text = "Contract Customers"
                        Harness.Click(form, "cmdSave")
                        ' The row must carry all three edits: discount 25, Sunday set, and
                        ' APPLY_TO changed to 'Contract Customers'.
                        Assert.Equal(25.0, CDbl(Scalar("SELECT Discount FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID = ? AND SUN AND CustType = 'Promo Silver' AND APPLY_TO = 'Contract Customers'", id)))
                        Harness.Click(form, "mnuDelete")
                        form.Dispose()
                    End Sub)
        ' Checked after the Run, once the form is disposed.
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM VJ_RENTAL_PROMOTIONS WHERE PROMO_ID = ?", id))
    End Sub
End Class
