''' <summary>
''' End-to-end tests that drive the rental program's transaction screens through their menus and
''' buttons: new rentals, fast and bulk returns, un-return, swop, void, receipt reprint and
''' reservations. Each test seeds its own customers, categories and copies with direct SQL, then
''' clicks through the forms. It checks the resulting rows, labels and recorded dialog text. All
''' tests share one database, and the helpers look rows up by surname, category name, title or tag,
''' so every test uses values no other test uses. Harness.Answer, Harness.Dialogs and
''' Harness.OnDialog are shared: tests clear Dialogs before acting, and any change to Answer or
''' OnDialog is undone in a Finally block. The xUnit collection attribute keeps these tests from
''' running in parallel with others in the same collection, which the MAX-based id lookup in Rent
''' also depends on.
''' </summary>
<Collection("Program")>
Public Class RentalTransactionsTests

    ''' <summary>Each test starts logged in, with dialogs answered Yes.</summary>
    Public Sub New()
        ' xUnit builds a new instance for every test, so this login runs before each one.
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Yes is the default answer to prompts; a test that needs No sets it and puts Yes back in
        ' a Finally block.
        Harness.Answer = DialogResult.Yes
    End Sub

    ''' <summary>
    ''' The surname also fills the ID number, and CONTRCT_CUST is true only when a non-zero planId
    ''' is given. Without withPhoto an empty string is stored as the photo path.
    ''' </summary>
    Private Shared Function NewCustomer(ByVal surname As String, Optional ByVal balance As Decimal = 0, Optional ByVal planId As Integer = 0, Optional ByVal custType As String = "RentTest", Optional ByVal withPhoto As Boolean = False) As Integer
        Sql("INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME, CUST_ID_NO, CUST_ADDRESS, CUST_PHOTO, ACC_BAL, ACC_STATUS, CUST_TYPE, CONTRCT_CUST, PLAN_ID) VALUES ('Test', ?, ?, '1 Test Road', ?, ?, 1, ?, ?, ?)",
            surname, surname, If(withPhoto, Photo(surname), ""), balance, custType, planId <> 0, planId)
        ' The id is found by surname, so each call needs a surname used nowhere else in the run.
        Return CInt(Sql("SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname))
    End Function

    ''' <summary>Gives the customer a photo file, stored as the program stores it (a path under the data folder).</summary>
    Private Shared Function Photo(ByVal name As String) As String
        Harness.Run(Sub()
                        ' Photo files are copied from inside Harness.Run, alongside the program's
                        ' own work.
                        Dim folder As String = CStr(SubMain.GetConSet(1))
                        ' The copy is made with overwrite on, so a rerun does not fail on a file
                        ' left behind. The value stored in the row is the backslash path returned
                        ' below, not the folder-based path used for the copy.
                        IO.File.Copy(folder & "/Photos/System Photos/No Photo2.png", folder & "/Photos/Customers/" & name & ".png", True)
                    End Sub)
        Return "\Photos\Customers\" & name & ".png"
    End Function

    ''' <summary>A category costing 20 a day (late fee 10, late from 00:00) with the given return cut-off hour and minute.</summary>
    Private Shared Function NewCategory(ByVal name As String, Optional ByVal cutoffHour As Integer = 23, Optional ByVal cutoffMinute As Integer = 59) As Integer
        ' Time-of-day values are stored on 30 Dec 1899, the OLE Automation base date, so only the
        ' hour and minute matter. Late time is 00:00, and the cut-off defaults to 23:59.
        Sql("INSERT INTO VJ_RENTAL_CATEGORIES (RENTL_CATEGORY, RENTL_COST, LATE_FEE, LATE_TIME, RETURN_CUTOFF_TIME, CATEGORY_DESC) VALUES (?, 20, 10, ?, ?, 'Rentals')",
            name, New Date(1899, 12, 30), New Date(1899, 12, 30, cutoffHour, cutoffMinute, 0))
        Dim id As Integer = CInt(Sql("SELECT CATEGORY_ID FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = ?", name))
        ' The rental form finds a cash customer's copy only when its category is in a contract plan: the seeded plan (1) at 20.
        Sql("INSERT INTO VJ_CONTRACT_PLAN_ITEMS (PLAN_ID, CATEGORY_ID, RENTL_PRICE) VALUES (1, ?, 20)", id)
        Return id
    End Function

    ''' <summary>A copy tagged tag of the title (made when new) in the category; returns its ITEM_ID.</summary>
    Private Shared Function NewCopy(ByVal title As String, ByVal tag As String, ByVal categoryId As Integer) As Integer
        ' A title's header is created only on its first copy. Later copies of the same title share
        ' it and keep the first call's category, whatever categoryId they pass.
        If Sql("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", title) Is Nothing Then Sql("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID) VALUES (?, ?)", title, categoryId)
        ' The new copy starts active (ITEM_STATUS 1), a DVD, and IN.
        Sql("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID, TITLE, ITEM_REF, ITEM_TYPE, ITEM_STATUS, ITEM_RENTL_STATUS) VALUES ((SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?), ?, ?, 'DVD', 1, 'IN')", title, title, tag)
        ' Tags must be unique, since the new copy's id is looked up by ITEM_REF.
        Return CInt(Sql("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?", tag))
    End Function

    ''' <summary>The copy rented to the customer (cash, 20) and due dueInDays from today; returns the RENTL_TRANS_ID.</summary>
    Private Shared Function Rent(ByVal custRef As Integer, ByVal itemId As Integer, ByVal dueInDays As Integer) As Integer
        ' The header is written as the program would write a cash rental of one 20 copy: 20 plus
        ' 2.8 tax gives 22.8, the refund the void test expects.
        Sql("INSERT INTO VJ_RENTAL_TRANS_HEADER (CUST_REF, PAYMENT_TYPE, TAX_AMT, TOTAL_AMOUNT, RENTED_DTE, LAST_UPD_PSN) VALUES (?, 'Cash', 2.8, 22.8, ?, 'VJ User')", custRef, Today)
        ' Taking the highest id assumes no other rental header was inserted in between.
        Dim trans As Integer = CInt(Sql("SELECT MAX(RENTL_TRANS_ID) FROM VJ_RENTAL_TRANS_HEADER"))
        ' A negative dueInDays makes the line overdue: -2 means it fell due two days ago.
        Sql("INSERT INTO VJ_RENTAL_TRANS_ITEMS (RENTAL_TRANS_ID, ITEM_ID, RENTL_DUE_DTE, RENTL_PRICE, RENTL_STATUS) VALUES (?, ?, ?, 20, 'OUT')", trans, itemId, Today.AddDays(dueInDays))
        ' The copy is marked OUT and its income raised by the 20 charged, as a real rental would
        ' leave it.
        Sql("UPDATE VJ_RENTAL_ITEMS SET ITEM_RENTL_STATUS = 'OUT', TOTAL_INCOME = TOTAL_INCOME + 20 WHERE ITEM_ID = ?", itemId)
        Return trans
    End Function

    ''' <summary>Runs the steps; the first modal T they open gets act (posted, so its own dialogs are answered), then closes.</summary>
    Private Shared Sub WithModal(Of T As Form)(ByVal act As Action(Of T), ByVal steps As Action)
        ' done makes sure only the first T shown gets act; the assertion at the end also reads it.
        Dim done As Boolean = False
        Harness.OnDialog = Function(f)
                               ' Returning False leaves any other dialog to the harness's normal
                               ' handling.
                               If Not TypeOf f Is T Then Return False
                               ' Later forms of type T are still claimed, but act is not run on
                               ' them again.
                               If done Then Return True
                               done = True
                               ' act is posted with BeginInvoke so it runs once the modal form's
                               ' own message loop is going. That lets any dialogs act opens be
                               ' answered.
                               f.BeginInvoke(New MethodInvoker(Sub()
                                                                   Try
                                                                       act(CType(f, T))
                                                                   Catch ex As Exception
                                                                       ' An exception in act is recorded as an "Error:"
                                                                       ' dialog, so AssertNoErrors fails the test, while
                                                                       ' the form below still closes and steps can finish.
                                                                       Harness.Dialogs.Add("Error: " & ex.Message)
                                                                   End Try
                                                                   ' Closing ends the modal call that steps made, so
                                                                   ' control returns to steps.
                                                                   f.Close()
                                                               End Sub))
                               Return True
                           End Function
        Try
            Harness.Run(steps)
        Finally
            ' The hook is cleared even when steps throw, so it cannot catch dialogs in later
            ' helpers or tests.
            Harness.OnDialog = Nothing
        End Try
        ' This fails the test when steps never opened a T at all.
        Assert.True(done, GetType(T).Name & " was not shown")
    End Sub

    Private Shared Sub AssertNoErrors()
        ' This catches both the program's own error boxes (such as "Error: Saving Reservations")
        ' and exceptions caught inside WithModal. It only looks at dialogs recorded since the last
        ' clear.
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error"))
    End Sub

    ''' <summary>Clicks the menu item, finds the customer by surname in the search that opens and clicks OK.</summary>
    Private Shared Sub PickCustomer(ByVal menu As String, ByVal surname As String)
        Harness.Click(SubMain.MainForm, menu)
        ' OpenForm gets the customer search that the menu click opened.
        Dim find As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
        find.tbxSearchValue.Text = surname
        Harness.Click(find, "cmdSearch")
        ' Column 2 of the search results holds the surname. Row throws if no row matches, so a
        ' failed search stops the test here.
        Row(find.lstviewCustomers, 2, surname).Selected = True
        Harness.Click(find, "cmdOK")
    End Sub

    ''' <summary>Transactions > New Rental for the customer; returns the rental form.</summary>
    Private Shared Function OpenRental(ByVal surname As String) As frmRental_Trans_NewRentout
        Dim form As frmRental_Trans_NewRentout = Nothing
        Harness.Run(Sub()
                        PickCustomer("mnuTrans_NewRental", surname)
                        form = Harness.OpenForm(Of frmRental_Trans_NewRentout)()
                        ' The surname label confirms the rental form loaded the chosen customer.
                        Assert.Equal(surname, form.lblSurname.Text)
                    End Sub)
        Return form
    End Function

    Private Shared Sub Scan(ByVal form As frmRental_Trans_NewRentout, ByVal tag As String)
        Harness.Run(Sub()
                        ' The tag is typed first because the find-and-add button reads the tag
                        ' box.
                        form.tbxTagNo.Text = tag
                        Harness.Click(form, "cmdFindnAdd")
                    End Sub)
    End Sub

    ''' <summary>Clicks Process; returns the document the receipt preview showed.</summary>
    Private Shared Function Process(ByVal form As frmRental_Trans_NewRentout) As Object
        Dim shown As Object = Nothing
        ' shown is set inside the posted act, before the preview closes. WithModal fails the test
        ' if no preview appears, so a Nothing result cannot slip through unnoticed.
        WithModal(Of frmPrintPreview)(Sub(f) shown = f.PrintPreviewControl1.Document, Sub() Harness.Click(form, "cmdProcess"))
        Return shown
    End Function

    Private Shared Function Row(ByVal list As ListView, ByVal column As Integer, ByVal text As String) As ListViewItem
        ' column indexes SubItems, where 0 is the item's own text. First throws
        ' InvalidOperationException when no row matches.
        Return list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(column).Text = text)
    End Function

    <Fact>
    Public Sub NewRentalSavesTheCartMarksCopiesOutCollectsTheReservationAndPreviewsTheReceipt()
        ' The customer reserves copy a and has copy b's title on the wishlist, so one checkout
        ' should collect the reservation and clear the wishlist.
        Dim cat As Integer = NewCategory("RT New")
        Dim cust As Integer = NewCustomer("RentNew", withPhoto:=True)
        Dim a As Integer = NewCopy("Rent New A", "RNA1", cat), b As Integer = NewCopy("Rent New B", "RNB1", cat)
        Sql("INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, RESERVE_STATUS) VALUES (?, ?, ?, 'RESERVED')", a, cust, Today)
        ' The wishlist row points at b's header through the copy's RENTL_ID.
        Sql("INSERT INTO VJ_CUST_WISHLISTS (CUST_REF, RENTL_ID, TITLE) VALUES (?, (SELECT RENTL_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?), 'Rent New B')", cust, b)
        ' Dialogs are cleared just before acting, so AssertNoErrors judges only this test's steps.
        Harness.Dialogs.Clear()
        Dim form As frmRental_Trans_NewRentout = OpenRental("RentNew")
        Harness.Run(Sub() form.dtpReturnDate.Value = Today.AddDays(2))
        Scan(form, "RNA1")
        ' The second copy is added through the item search rather than by tag.
        WithModal(Of frmRentals_FindItem)(Sub(f)
                                              f.tbxSearchValue.Text = "Rent New B"
                                              Harness.Click(f, "cmdSearch")
                                              f.lstviewRentalItems.Items(0).Selected = True
                                              Harness.Click(f, "cmdAddItem")
                                          End Sub, Sub() Harness.Click(form, "cmdAddItem2"))
        Harness.Run(Sub() form.rdoCreditCard.Checked = True)
        ' Two copies for two days at 20 a day: 2 × 2 × 20 = 80.
        Assert.Equal(80D, CDec(form.lblSubTotal.Text))
        ' Processing must preview the form's own receipt document.
        Assert.Same(form.printDoc_Receipt, Process(form))
        AssertNoErrors()
        ' The Credit Card radio button set above decides the stored PAYMENT_TYPE, which is how
        ' this test's header is found.
        Dim trans As Integer = CInt(Sql("SELECT RENTL_TRANS_ID FROM VJ_RENTAL_TRANS_HEADER WHERE CUST_REF = ? AND PAYMENT_TYPE = 'Credit Card'", cust))
        Assert.Equal(CDec(form.lblTotal.Text), Num("SELECT TOTAL_AMOUNT FROM VJ_RENTAL_TRANS_HEADER WHERE RENTL_TRANS_ID = ?", trans))
        ' Each line is priced 2 days × 20 = 40 and due on the chosen return date.
        Assert.Equal(2D, Num("SELECT COUNT(*) FROM VJ_RENTAL_TRANS_ITEMS WHERE RENTAL_TRANS_ID = ? AND RENTL_STATUS = 'OUT' AND RENTL_PRICE = 40 AND RENTL_DUE_DTE = ?", trans, Today.AddDays(2)))
        Assert.Equal(2D, Num("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE ITEM_ID IN (?, ?) AND ITEM_RENTL_STATUS = 'OUT'", a, b))
        Assert.Equal("COLLECTED", Sql("SELECT RESERVE_STATUS FROM VJ_RESERVATIONS WHERE CUST_REF = ?", cust))
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_CUST_WISHLISTS WHERE CUST_REF = ?", cust))
        ' A processed cart cannot be processed a second time.
        Assert.False(form.cmdProcess.Enabled)
    End Sub

    <Fact>
    Public Sub ContractRentalIsPricedByThePlanAndTakenFromTheBalance()
        Dim cat As Integer = NewCategory("RT Contract")
        ' The plan price of 7 replaces the category's 20 a day for this category.
        Sql("UPDATE VJ_CONTRACT_PLAN_ITEMS SET RENTL_PRICE = 7 WHERE CATEGORY_ID = ?", cat)
        ' The customer has a balance of 50 and is on plan 1, the plan NewCategory links every
        ' category to.
        Dim cust As Integer = NewCustomer("RentContract", 50, 1)
        NewCopy("Rent Contract A", "RCA1", cat)
        Harness.Dialogs.Clear()
        Dim form As frmRental_Trans_NewRentout = OpenRental("RentContract")
        ' A contract customer's form opens with contract payment already chosen.
        Assert.True(form.rdoContract.Checked)
        Scan(form, "RCA1")
        Assert.Equal(7D, CDec(form.lblSubTotal.Text))
        Process(form)
        AssertNoErrors()
        ' The balance must drop by exactly the stored total, whatever tax that total includes: 50
        ' − TOTAL_AMOUNT.
        Assert.Equal(50D - Num("SELECT TOTAL_AMOUNT FROM VJ_RENTAL_TRANS_HEADER WHERE CUST_REF = ? AND PAYMENT_TYPE = 'Contract'", cust),
                     Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
    End Sub

    <Fact>
    Public Sub RentalRefusesACopyThatIsOutInactiveOrAlreadyInTheCart()
        Dim cat As Integer = NewCategory("RT Refuse")
        Dim other As Integer = NewCustomer("RentRefuseOther")
        NewCustomer("RentRefuse")
        ' RRO1 is already out to another customer, RRX1 is made inactive, and RRI1 is available;
        ' only RRI1 may end up in the cart.
        Rent(other, NewCopy("Rent Refuse Out", "RRO1", cat), 1)
        NewCopy("Rent Refuse Off", "RRX1", cat)
        Sql("UPDATE VJ_RENTAL_ITEMS SET ITEM_STATUS = 0 WHERE ITEM_REF = 'RRX1'")
        NewCopy("Rent Refuse In", "RRI1", cat)
        Dim form As frmRental_Trans_NewRentout = OpenRental("RentRefuse")
        ' Dialogs are cleared after the form opens, so only the scan messages are checked.
        Harness.Dialogs.Clear()
        ' Answering No declines every prompt the refusals raise; Yes is restored in Finally even
        ' if a scan throws.
        Harness.Answer = DialogResult.No
        Try
            Scan(form, "RRO1")
            Scan(form, "RRX1")
            Scan(form, "RRI1")
            Scan(form, "RRI1")
        Finally
            Harness.Answer = DialogResult.Yes
        End Try
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("This rental item is currently OUT!"))
        Assert.Contains("This item is already added!", Harness.Dialogs)
        ' Column 1 of the cart holds the tag: one RRI1 row only, neither refused copy and no
        ' duplicate.
        Assert.Equal({"RRI1"}, form.lstviewRentals.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub PromotionsAndCustomerTypeDiscountsChangeTheTotal()
        Dim p As Integer = NewCategory("RT Promo"), c1 As Integer = NewCategory("RT Cross 1"), c2 As Integer = NewCategory("RT Cross 2")
        Dim h1 As Integer = NewCategory("RT Half 1"), h2 As Integer = NewCategory("RT Half 2"), plain As Integer = NewCategory("RT Plain")
        ' The parameters fill name, item count, both categories, total price, customer type and
        ' discount. Every promotion is for 1 day, applies to all, and runs on every weekday.
        Const Promo As String = "INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, NO_OF_ITEMS, CATEGORY_1, CATEGORY_2, RENTAL_DAYS, TOTAL_PRICE, CustType, Discount, APPLY_TO, MON, TUE, WED, THUR, FRI, SAT, SUN) VALUES (?, ?, ?, ?, 1, ?, ?, ?, 'ALL', 1, 1, 1, 1, 1, 1, 1)"
        ' Two copies of category p for 30 in total instead of 2 × 20 = 40.
        Sql(Promo, "RENTAL PROMOTIONS", 2, p, 0, 30, "", 0)
        ' A cross-category pair c1 plus c2, expected at 20 instead of 40.
        Sql(Promo, "CROSS CATEGORY", 1, c1, c2, 0, "", 0)
        ' A half-price pair h1 plus h2, expected at 20 + 10 = 30.
        Sql(Promo, "HALF PRICE", 1, h1, h2, 0, "", 0)
        ' Customers of type RentPromoType get 10 off: one 20 copy becomes 18, a 10% cut.
        Sql(Promo, "CUSTOMER TYPE", 0, 0, 0, 0, "RentPromoType", 10)
        Try
            ' Each cart names its customer, that customer's type, one category per copy, and the
            ' expected subtotal. The last cart checks that a plain 20 copy beside the p pair adds
            ' to the promotion: 20 + 30 = 50.
            Dim carts = {New With {.Cust = "RentPromo1", .Type = "RentTest", .Copies = {p, p}, .Total = 30D},
                         New With {.Cust = "RentPromo2", .Type = "RentTest", .Copies = {c1, c2}, .Total = 20D},
                         New With {.Cust = "RentPromo3", .Type = "RentTest", .Copies = {h1, h2}, .Total = 30D},
                         New With {.Cust = "RentPromo4", .Type = "RentPromoType", .Copies = {plain}, .Total = 18D},
                         New With {.Cust = "RentPromo5", .Type = "RentTest", .Copies = {plain, p, p}, .Total = 50D}}
            For Each cart In carts
                NewCustomer(cart.Cust, custType:=cart.Type)
                Dim form As frmRental_Trans_NewRentout = OpenRental(cart.Cust)
                For i As Integer = 0 To cart.Copies.Length - 1
                    ' Tags are built from the customer name and position, so every copy in every
                    ' cart has its own tag.
                    Dim tag As String = cart.Cust & "-" & i
                    NewCopy("Rent " & tag, tag, cart.Copies(i))
                    Scan(form, tag)
                Next
                Assert.Equal(cart.Total, CDec(form.lblSubTotal.Text))
                ' Each cart's form is disposed on the program's side before the next customer's
                ' form opens.
                Harness.Run(Sub() form.Dispose())
            Next
        Finally
            ' The promotions are deleted even when an assertion fails, so other tests sharing the
            ' database price their carts without them.
            Sql("DELETE FROM VJ_RENTAL_PROMOTIONS WHERE CATEGORY_1 IN (?, ?, ?) OR CustType = 'RentPromoType'", p, c1, h1)
        End Try
    End Sub

    <Fact>
    Public Sub FromTheRentalFormTheCustomerIsEditedPaidAndViewed()
        Dim cust As Integer = NewCustomer("RentSide")
        ' An authorised renter with a photo, shown in the form's list as name then surname.
        Sql("INSERT INTO VJ_AUTH_RENTERS (CUST_REF, AUTH_NAME, AUTH_SURNAME, AUTH_CELL, AUTH_PHOTO) VALUES (?, 'Auth', 'RentSidePerson', '0821234567', ?)", cust, Photo("RentSidePerson"))
        Harness.Dialogs.Clear()
        Dim form As frmRental_Trans_NewRentout = OpenRental("RentSide")
        Harness.Run(Sub()
                        Assert.Equal("Auth RentSidePerson", form.lstviewAuth_Renters.Items(0).Text)
                        ' The button toggles the width between 856 and 960, so the expected width
                        ' depends on whether the panel was already open.
                        Dim shut As Boolean = form.Width >= 960
                        Harness.Click(form, "cmdViewAuthRenters")
                        Assert.Equal(If(shut, 856, 960), form.Width)
                    End Sub)
        AssertNoErrors()
        Harness.Run(Sub()
                        ' Each side button must open its form for the customer on the rental form,
                        ' not some other customer.
                        Harness.Click(form, "cmdEditCust")
                        Assert.Equal(CStr(cust), Harness.OpenForm(Of frmCustomerEdit)().CustRef)
                        Harness.Click(form, "cmdPayContract")
                        Assert.Equal(CStr(cust), Harness.OpenForm(Of frmContractPayment)().lblRefNo.Text)
                        Harness.Click(form, "cmdViewFines")
                        Assert.Equal("All Fines By Selected Customer", Harness.OpenForm(Of frmReportManager_CustParameters)().ReportType)
                        Harness.Click(form, "cmdPayFines")
                        Assert.Equal(CStr(cust), Harness.OpenForm(Of frmCustomer_PayFines)().CustRef)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FastReturnOfALateCopyFinesTheCustomer()
        ' The customer starts with a balance of 10.5, and the copy was due two days ago.
        Dim cust As Integer = NewCustomer("RentFast", 10.5D)
        Dim item As Integer = NewCopy("Rent Fast A", "RFA1", NewCategory("RT Fast"))
        Dim trans As Integer = Rent(cust, item, -2)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_FastReturns")
                        Dim form As frmRental_Trans_FastReturns = Harness.OpenForm(Of frmRental_Trans_FastReturns)()
                        form.tbxTagNo.Text = "RFA1"
                        Harness.Click(form, "cmdReturnItem")
                        Assert.Equal("RFA1", form.lstviewRentals.Items(0).SubItems(1).Text)
                    End Sub)
        AssertNoErrors()
        ' Returning the copy must warn that it is late.
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("This item was returned late!"))
        Assert.Equal("IN", Sql("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", item))
        ' Two days late is charged 40 (2 × 20), stored on the returned line and as an unpaid fine.
        Assert.Equal(40D, Num("SELECT LATE_FEE FROM VJ_RENTAL_TRANS_ITEMS WHERE RENTAL_TRANS_ID = ? AND RENTL_STATUS = 'IN'", trans))
        Assert.Equal(40D, Num("SELECT FINE_AMNT FROM VJ_RENTAL_TRANS_FINES WHERE CUST_REF = ? AND ITEM_ID = ? AND NOT PAID", cust, item))
        ' The fine comes off the balance: 10.5 − 40 = −29.5.
        Assert.Equal(-29.5D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
    End Sub

    <Fact>
    Public Sub BulkReturnChargesAnExtraDayAfterTheCategoryCutOff()
        Dim cust As Integer = NewCustomer("RentBulk")
        ' Both copies are two days overdue. One category's cut-off is 23:59; the other's is 00:00,
        ' which the current time has always passed.
        Dim before As Integer = NewCopy("Rent Bulk A", "RBA1", NewCategory("RT Bulk Late Cutoff", 23, 59))
        Dim after As Integer = NewCopy("Rent Bulk B", "RBB1", NewCategory("RT Bulk Early Cutoff", 0, 0))
        Rent(cust, before, -2)
        Rent(cust, after, -2)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_BulkReturns")
                        Dim form As frmRental_Trans_BulkReturns = Harness.OpenForm(Of frmRental_Trans_BulkReturns)()
                        form.tbxLateFee.Text = "7" ' typed with no row selected: no row's fee changes
                        Assert.DoesNotContain(form.lstviewRentals.Items.Cast(Of ListViewItem), Function(i) i.SubItems(8).Text = FormatCurrency(7, 2))
                        ' Each tag is ticked for return before all are returned together.
                        For Each tag As String In {"RBA1", "RBB1"}
                            form.tbxTagNo.Text = tag
                            Harness.Click(form, "cmdTickItem")
                        Next
                        Harness.Click(form, "cmdReturnItems")
                    End Sub)
        AssertNoErrors()
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE ITEM_ID IN (?, ?) AND ITEM_RENTL_STATUS = 'OUT'", before, after))
        ' Before its cut-off, two days cost 2 × 20 = 40.
        Assert.Equal(40D, Num("SELECT FINE_AMNT FROM VJ_RENTAL_TRANS_FINES WHERE ITEM_ID = ?", before))
        ' Past its cut-off, a third day is added: 3 × 20 = 60.
        Assert.Equal(60D, Num("SELECT FINE_AMNT FROM VJ_RENTAL_TRANS_FINES WHERE ITEM_ID = ?", after))
        ' Both fines are taken from a zero balance: 0 − 40 − 60 = −100.
        Assert.Equal(-100D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
    End Sub

    <Fact>
    Public Sub UnReturnPutsTheCopyOutAgainAndTakesBackItsFine()
        ' The starting balance of −15 equals the fine seeded below, so taking the fine back should
        ' leave 0.
        Dim cust As Integer = NewCustomer("RentUnreturn", -15)
        Dim item As Integer = NewCopy("Rent Unreturn A", "RUA1", NewCategory("RT Unreturn"))
        Dim trans As Integer = Rent(cust, item, -1)
        ' These three statements set up a finished late return by hand: line IN with a return date
        ' and a 15 late fee, copy IN, and an unpaid fine of 15.
        Sql("UPDATE VJ_RENTAL_TRANS_ITEMS SET RENTL_STATUS = 'IN', RETURN_DTE = ?, LATE_FEE = 15 WHERE RENTAL_TRANS_ID = ?", Now, trans)
        Sql("UPDATE VJ_RENTAL_ITEMS SET ITEM_RENTL_STATUS = 'IN' WHERE ITEM_ID = ?", item)
        Sql("INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, PAID) VALUES (?, ?, ?, 15, 0)", cust, trans, item)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_UnReturnItem")
                        Dim form As frmRental_Trans_UnreturnRental = Harness.OpenForm(Of frmRental_Trans_UnreturnRental)()
                        form.tbxTagno.Text = "RUA1"
                        Harness.Click(form, "cmdUnreturn")
                    End Sub)
        AssertNoErrors()
        Assert.Contains("Rental un-returned successfully!", Harness.Dialogs)
        Assert.Equal("OUT", Sql("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", item))
        ' Un-returning must also clear the line's return date, not just set its status.
        Assert.Equal("OUT", Sql("SELECT RENTL_STATUS FROM VJ_RENTAL_TRANS_ITEMS WHERE RENTAL_TRANS_ID = ? AND RETURN_DTE IS NULL", trans))
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RENTAL_TRANS_FINES WHERE ITEM_ID = ?", item))
        Assert.Equal(0D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
    End Sub

    <Fact>
    Public Sub SwopMovesTheRentalToAnotherCopyOfTheTitle()
        Dim cust As Integer = NewCustomer("RentSwop")
        Dim cat As Integer = NewCategory("RT Swop")
        ' Both copies share one title header, since NewCopy creates it only once.
        Dim a As Integer = NewCopy("Rent Swop", "RSA1", cat), b As Integer = NewCopy("Rent Swop", "RSB1", cat)
        Dim trans As Integer = Rent(cust, a, 1)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_SwopRentedItem")
                        Dim form As frmRental_Trans_SwopRentedItem = Harness.OpenForm(Of frmRental_Trans_SwopRentedItem)()
                        form.tbxOldTag.Text = "RSA1"
                        form.tbxNewTag.Text = "RSB1"
                        Harness.Click(form, "cmdSwop")
                    End Sub)
        AssertNoErrors()
        Assert.Contains("Rental swop completed successfully!", Harness.Dialogs)
        ' The rental line now points at copy b; CLng is used on both sides so the id types compare
        ' equal.
        Assert.Equal(CLng(b), CLng(Sql("SELECT ITEM_ID FROM VJ_RENTAL_TRANS_ITEMS WHERE RENTAL_TRANS_ID = ?", trans)))
        Assert.Equal("IN", Sql("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", a))
        Assert.Equal("OUT", Sql("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", b))
        ' Exactly one history row records the move from a to b.
        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_RENTAL_SWAP_HISTORY WHERE ITEM_ID = ? AND NEW_ITEM_ID = ?", a, b))
    End Sub

    <Fact>
    Public Sub VoidRemovesTheRentalAndPutsTheCopyBack()
        Dim cust As Integer = NewCustomer("RentVoid", withPhoto:=True)
        Dim item As Integer = NewCopy("Rent Void A", "RVA1", NewCategory("RT Void"))
        Dim trans As Integer = Rent(cust, item, 1)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_VoidRentalTrans")
                        Dim pick As frmRental_Trans_SelectRentalTrans = Harness.OpenForm(Of frmRental_Trans_SelectRentalTrans)()
                        ' Column 0 of the picker holds the transaction id, and the double-click
                        ' opens the void form for that row.
                        Row(pick.lstviewRentalTrans, 0, CStr(trans)).Selected = True
                        Harness.Click(pick, "lstviewRentalTrans", "DoubleClick")
                        Dim form As frmRental_Trans_VoidRentalTrans = Harness.OpenForm(Of frmRental_Trans_VoidRentalTrans)()
                        ' The rented line is checked so that it is included in the void.
                        form.lstviewRentals.Items(0).Checked = True
                        Harness.Click(form, "cmdVoidTransaction")
                    End Sub)
        AssertNoErrors()
        ' The refund is the 22.8 total that Rent stored, in the current culture's currency format.
        Assert.Contains(Harness.Dialogs, Function(d) d.Contains("Please refund the customer with " & FormatCurrency(22.8, 2)))
        ' The voided copy is recorded against the transaction and customer before the rental rows
        ' are deleted.
        Assert.Equal(CLng(item), CLng(Sql("SELECT ITEM_ID FROM VJ_VOIDED_TRANSACTIONS WHERE RENTL_TRANS_ID = ? AND CUST_REF = ?", trans, cust)))
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RENTAL_TRANS_HEADER WHERE RENTL_TRANS_ID = ?", trans))
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RENTAL_TRANS_ITEMS WHERE RENTAL_TRANS_ID = ?", trans))
        Assert.Equal("IN", Sql("SELECT ITEM_RENTL_STATUS FROM VJ_RENTAL_ITEMS WHERE ITEM_ID = ?", item))
    End Sub

    ''' <summary>How many jobs the test run's print queue (made by tests/run) has had, finished ones included.</summary>
    Private Shared Function PrintJobs() As Integer
        ' lpstat -W all -o lists completed jobs as well as pending ones, so the count only grows
        ' as jobs are sent.
        Dim lpstat As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim jobs As String = lpstat.StandardOutput.ReadToEnd()
        lpstat.WaitForExit()
        ' The count assumes one output line per job.
        Return jobs.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub ReprintReceiptPreviewsAndPrintsTheChosenTransaction()
        SaveStoreDetails()
        Dim trans As Integer = Rent(NewCustomer("RentReprint"), NewCopy("Rent Reprint A", "RPA1", NewCategory("RT Reprint")), 1)
        Harness.Dialogs.Clear()
        Dim form As frmRental_Trans_PrintReceipt = Nothing
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_PrintReceipts")
                        form = Harness.OpenForm(Of frmRental_Trans_PrintReceipt)()
                        ' The chosen transaction is selected in column 0 before either button is
                        ' used.
                        Row(form.lstviewRentalTrans, 0, CStr(trans)).Selected = True
                    End Sub)
        ' The count is taken before printing, so each step can be checked as exactly one more job.
        Dim jobs As Integer = PrintJobs()
        ' Previewed (drawn, as the user sees it) and closed, then printed from the form.
        WithModal(Of frmPrintPreview)(Sub(f) f.PrintPreviewControl1.Refresh(), Sub() Harness.Click(form, "cmdPrintPreview"))
        Harness.Run(Sub() Harness.Click(form, "cmdPrint"))
        ' Printing from the form after a preview must send one job.
        Assert.Equal(jobs + 1, PrintJobs())
        Dim shown As Object = Nothing
        WithModal(Of frmPrintPreview)(Sub(f)
                                          shown = f.PrintPreviewControl1.Document
                                          f.PrintPreviewControl1.Refresh()
                                          ' This hook replaces WithModal's own, which WithModal
                                          ' still clears afterwards. It accepts only the print
                                          ' dialog, so the preview's print goes ahead without a
                                          ' person.
                                          Harness.OnDialog = Function(d)
                                                                 If d.GetType.Name <> "DialogForm" Then Return False
                                                                 CType(d.AcceptButton, Button).PerformClick() ' the print dialog's OK
                                                                 Return True
                                                             End Function
                                          Harness.Click(f, "cmdPrint")
                                      End Sub, Sub() Harness.Click(form, "cmdPrintPreview"))
        Assert.Same(form.printDoc_Receipt, shown)
        ' Only this message may be recorded: the previews and the first print must not raise any
        ' dialog.
        Assert.Equal({"1 reciept(s) have been printed."}, Harness.Dialogs)
        ' Printing from the preview adds a second job.
        Assert.Equal(jobs + 2, PrintJobs())
    End Sub

    ''' <summary>Transactions > New Reservation for the customer; adds the title's copy for the date through the item search.</summary>
    Private Shared Function Reserve(ByVal surname As String, ByVal title As String, ByVal day As Date) As frmReservations_Add
        Dim form As frmReservations_Add = Nothing
        Harness.Run(Sub()
                        ' The customer is chosen the same way as for a rental, but from the
                        ' reservation menu.
                        PickCustomer("mnuTrans_NewReservation", surname)
                        form = Harness.OpenForm(Of frmReservations_Add)()
                        Assert.Equal(surname, form.lblSurname.Text)
                    End Sub)
        WithModal(Of frmRentals_FindItem)(Sub(f)
                                              ' The reserve date is set in the search before
                                              ' searching, so the search can judge the copy for
                                              ' that day.
                                              f.dtpReserveDate.Value = day
                                              f.tbxSearchValue.Text = title
                                              Harness.Click(f, "cmdSearch")
                                              f.lstviewRentalItems.Items(0).Selected = True
                                              Harness.Click(f, "cmdAddItem")
                                          End Sub, Sub() Harness.Click(form, "cmdAddItem"))
        Return form
    End Function

    <Fact>
    Public Sub NewReservationSavesTheChosenCopyForTheDate()
        Dim cust As Integer = NewCustomer("RentReserve", withPhoto:=True)
        Dim item As Integer = NewCopy("Rent Reserve A", "RRA1", NewCategory("RT Reserve"))
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Add = Reserve("RentReserve", "Rent Reserve A", Today.AddDays(3))
        Harness.Run(Sub() Harness.Click(form, "cmdSave"))
        AssertNoErrors()
        ' date() returns the day as yyyy-MM-dd text, matched against the expected day formatted
        ' the same way. The new row must be RESERVED and not tagged.
        Assert.Equal(Today.AddDays(3).ToString("yyyy-MM-dd"), Sql("SELECT date(RESERVE_DTE) FROM VJ_RESERVATIONS WHERE CUST_REF = ? AND ITEM_ID = ? AND RESERVE_STATUS = 'RESERVED' AND NOT TAGGED", cust, item))
    End Sub

    <Fact>
    Public Sub ReservationRefusesACopyOutPastTheDateOrReservedThatDay()
        Dim cat As Integer = NewCategory("RT Reserve Refuse")
        NewCustomer("RentReserveRefuse")
        ' The busy copy is out to another customer and due back in five days.
        Rent(NewCustomer("RentReserveOther"), NewCopy("Rent Reserve Busy", "RRB1", cat), 5)
        Dim booked As Integer = NewCopy("Rent Reserve Booked", "RRK1", cat)
        ' The booked copy is already reserved by the other customer two days from now.
        Sql("INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, RESERVE_STATUS) VALUES (?, (SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'RentReserveOther'), ?, 'RESERVED')", booked, Today.AddDays(2))
        Harness.Dialogs.Clear()
        ' Reserving the busy copy for day 3, before it is due back on day 5, adds no row.
        Assert.Equal(0, Reserve("RentReserveRefuse", "Rent Reserve Busy", Today.AddDays(3)).lstviewReservations.Items.Count)
        ' Reserving the booked copy on the same day as the existing reservation is refused, with
        ' the message checked below.
        Assert.Equal(0, Reserve("RentReserveRefuse", "Rent Reserve Booked", Today.AddDays(2)).lstviewReservations.Items.Count)
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("This item, Rent Reserve Booked, is already reserved"))
        ' For day 6, after the due date, the same busy copy can be reserved.
        Assert.Equal(1, Reserve("RentReserveRefuse", "Rent Reserve Busy", Today.AddDays(6)).lstviewReservations.Items.Count)
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub NewReservationWithABadRowSavesNothingAndARetrySavesEachRowOnce()
        Dim cust As Integer = NewCustomer("RentReserveFail")
        NewCopy("Rent Reserve Fail", "RRF1", NewCategory("RT Reserve Fail"))
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Add = Reserve("RentReserveFail", "Rent Reserve Fail", Today.AddDays(3))
        Dim bad As ListViewItem = Nothing
        Harness.Run(Sub()
                        ' The bad row is a clone of the good one with an unreadable date in column
                        ' 4.
                        bad = CType(form.lstviewReservations.Items(0).Clone(), ListViewItem)
                        bad.SubItems(4).Text = "not a date"
                        form.lstviewReservations.Items.Add(bad)
                        Harness.Click(form, "cmdSave")
                    End Sub)
        ' No AssertNoErrors here, since an error is the expected result.
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("Error: Saving Reservations"))
        ' The failed save leaves no rows, not even the valid first one.
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RESERVATIONS WHERE CUST_REF = ?", cust))
        Harness.Run(Sub()
                        ' The clone is given the good row's date, and the same form saves again.
                        bad.SubItems(4).Text = form.lstviewReservations.Items(0).SubItems(4).Text
                        Harness.Click(form, "cmdSave")
                    End Sub)
        ' Exactly 2 rows: each list row once, with none left over from the failed attempt.
        Assert.Equal(2D, Num("SELECT COUNT(*) FROM VJ_RESERVATIONS WHERE CUST_REF = ?", cust))
    End Sub

    ''' <summary>An untagged reservation of the copy for the customer on the day.</summary>
    Private Shared Sub NewReservation(ByVal itemId As Integer, ByVal custRef As Integer, ByVal day As Date)
        Sql("INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, RESERVE_STATUS, TAGGED) VALUES (?, ?, ?, 'RESERVED', 0)", itemId, custRef, day)
    End Sub

    ''' <summary>Runs print and counts the pages the document lays out; a list that never ends stops at the fifth page.</summary>
    Private Shared Function PagesPrinted(ByVal doc As Printing.PrintDocument, ByVal print As Action) As Integer
        ' The cap of 5 pages marks a list that never ends.
        Dim pages As Integer = 0
        Dim count As Printing.PrintPageEventHandler = Sub(s, e)
                                                          pages += 1
                                                          ' Added after any handler already attached, this
                                                          ' runs after them and sees the HasMorePages they
                                                          ' set; it only forces the value to False at the cap.
                                                          e.HasMorePages = e.HasMorePages AndAlso pages < 5
                                                      End Sub
        AddHandler doc.PrintPage, count
        print()
        ' The handler is removed, so later prints of the same document are not counted.
        RemoveHandler doc.PrintPage, count
        Return pages
    End Function

    ''' <summary>Transactions > View/Edit Reservations, filtered to the day; returns the form.</summary>
    Private Shared Function ManageReservations(ByVal day As Date) As frmReservations_Edit
        Dim form As frmReservations_Edit = Nothing
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTrans_ViewEditReservation")
                        form = Harness.OpenForm(Of frmReservations_Edit)()
                        ' The filter date is set before Load, so only that day's reservations are
                        ' listed.
                        form.dtpFilterDate.Value = day
                        Harness.Click(form, "cmdLoad")
                    End Sub)
        Return form
    End Function

    <Fact>
    Public Sub ManageReservationsFiltersTagsReportsAndDeletes()
        Dim cust As Integer = NewCustomer("RentManage")
        Dim item As Integer = NewCopy("Rent Manage A", "RMA1", NewCategory("RT Manage"))
        Dim day As Date = Today.AddDays(9)
        NewReservation(item, cust, day)
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Edit = ManageReservations(day)
        Harness.Run(Sub()
                        Row(form.lstviewReservations, 1, "RMA1").Selected = True
                        Harness.Click(form, "cmdTag")
                        ' Column 9 shows the tagged flag as YES or NO.
                        Assert.Equal("YES", Row(form.lstviewReservations, 1, "RMA1").SubItems(9).Text)
                    End Sub)
        Assert.True(CBool(Sql("SELECT TAGGED FROM VJ_RESERVATIONS WHERE ITEM_ID = ?", item)))
        ' Print preview must open the report viewer; the act only checks that it opened.
        WithModal(Of frmReportViewer)(Sub(f) Assert.NotNull(f), Sub() Harness.Click(form, "cmdPrintPreview"))
        Harness.Run(Sub()
                        Row(form.lstviewReservations, 1, "RMA1").Selected = True
                        Harness.Click(form, "cmdDeleteItem")
                        ' Deleting the only row empties the list.
                        Assert.Equal(0, form.lstviewReservations.Items.Count)
                    End Sub)
        AssertNoErrors()
        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_RESERVATIONS WHERE ITEM_ID = ?", item))
    End Sub

    <Fact>
    Public Sub DeleteAndTagActOnTheRowsSelectedBeforeTheirMessageBoxes()
        Dim cust As Integer = NewCustomer("RentManageBoxes")
        Dim cat As Integer = NewCategory("RT Manage Boxes")
        Dim day As Date = Today.AddDays(15)
        For Each tag As String In {"RMB1", "RMB2", "RMB3"}
            NewReservation(NewCopy("Rent Manage Boxes", tag, cat), cust, day)
        Next
        ' RMB1 is rented out, so tagging must refuse it, while RMB2 and RMB3 stay available.
        Rent(cust, CInt(Sql("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'RMB1'")), 1)
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Edit = ManageReservations(day)
        ' As on Windows, the form is activated again when each message box closes.
        Harness.OnDialog = Function(d)
                               ' The form's protected OnActivated is called through reflection
                               ' whenever a message box appears. Returning False leaves the box to
                               ' the harness's usual answer.
                               If d.GetType.Name = "MessageBoxForm" Then form.GetType.GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
                               Return False
                           End Function
        Try
            Harness.Run(Sub()
                            For Each item As ListViewItem In form.lstviewReservations.Items ' RMB1 (out) is refused with a box first
                                item.Selected = True
                            Next
                            Harness.Click(form, "cmdTag")
                        End Sub)
            ' With all three selected, the box refusing RMB1 must not change which rows get
            ' tagged: RMB2 and RMB3 are tagged, giving 2.
            Assert.Equal(2D, Num("SELECT COUNT(*) FROM VJ_RESERVATIONS WHERE CUST_REF = ? AND TAGGED", cust))
            Harness.Run(Sub()
                            Row(form.lstviewReservations, 1, "RMB2").Selected = True
                            Row(form.lstviewReservations, 1, "RMB3").Selected = True
                            ' Both selected rows are deleted across their message boxes, leaving
                            ' only RMB1: 1 row.
                            Harness.Click(form, "cmdDeleteItem")
                        End Sub)
        Finally
            ' The activation hook is removed even when a step fails.
            Harness.OnDialog = Nothing
        End Try
        AssertNoErrors()
        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_RESERVATIONS WHERE CUST_REF = ?", cust))
    End Sub

    <Fact>
    Public Sub TagAndUnTagKeepTheListOfAllReservations()
        Dim cust As Integer = NewCustomer("RentManageAll")
        Dim cat As Integer = NewCategory("RT Manage All")
        NewReservation(NewCopy("Rent Manage All", "RMAL1", cat), cust, Today.AddDays(17))
        NewReservation(NewCopy("Rent Manage All", "RMAL2", cat), cust, Today.AddDays(18))
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Edit = ManageReservations(Today.AddDays(17))
        Harness.Run(Sub()
                        ' Loading all lists both days, so RMAL2 (day 18) appears next to RMAL1
                        ' (day 17).
                        Harness.Click(form, "cmbLoadAll")
                        Row(form.lstviewReservations, 1, "RMAL1").Selected = True
                        Harness.Click(form, "cmdTag")
                        ' Row throws if a row is missing, so these checks also prove that tagging
                        ' and untagging keep both rows listed.
                        Assert.Equal("YES", Row(form.lstviewReservations, 1, "RMAL1").SubItems(9).Text)
                        Assert.Equal("NO", Row(form.lstviewReservations, 1, "RMAL2").SubItems(9).Text)
                        Row(form.lstviewReservations, 1, "RMAL1").Selected = True
                        Harness.Click(form, "cmdUnTag")
                        Assert.Equal("NO", Row(form.lstviewReservations, 1, "RMAL1").SubItems(9).Text)
                        Assert.Equal("NO", Row(form.lstviewReservations, 1, "RMAL2").SubItems(9).Text)
                    End Sub)
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub PrintedReservationListGoesOnFromTheRowReached()
        Dim cust As Integer = NewCustomer("RentPrintList")
        Dim cat As Integer = NewCategory("RT Print List")
        Dim day As Date = Today.AddDays(13)
        For n As Integer = 1 To 12
            NewReservation(NewCopy("Rent Print List", "RPL" & n, cat), cust, day)
        Next
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Edit = ManageReservations(day)
        Harness.Run(Sub()
                        Assert.Equal(12, form.lstviewReservations.Items.Count)
                        ' Twelve rows must print on exactly 2 pages. A list that restarts instead
                        ' of going on from the row reached would hit the cap of 5.
                        Assert.Equal(2, PagesPrinted(form.PrintDoc_Reservations, Sub() Harness.Click(form, "cmdPrint")))
                        form.Dispose()
                    End Sub)
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub PrintedFinesGoOnFromTheRowReached()
        Dim cust As Integer = NewCustomer("RentPrintFines", withPhoto:=True)
        Dim item As Integer = NewCopy("Rent Print Fines", "RTPF1", NewCategory("RT Print Fines"))
        For n As Integer = 1 To 12
            ' Twelve unpaid 10 fines with no transaction id fill the fines printout.
            Sql("INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, ITEM_ID, FINE_AMNT, REASON, PAID) VALUES (?, ?, 10, 'Late', 0)", cust, item)
        Next
        Harness.Dialogs.Clear()
        Dim form As frmRental_Trans_NewRentout = OpenRental("RentPrintFines")
        Harness.Run(Sub()
                        Assert.Equal(2, PagesPrinted(form.printDoc_ViewFines, AddressOf form.printDoc_ViewFines.Print))
                        ' Printing a second time must also give 2 pages.
                        Assert.Equal(2, PagesPrinted(form.printDoc_ViewFines, AddressOf form.printDoc_ViewFines.Print)) ' printed again, it starts from the first row
                        form.Dispose()
                    End Sub)
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub SwapTagMovesTheReservationToAnotherCopy()
        Dim cust As Integer = NewCustomer("RentChangeTag")
        Dim cat As Integer = NewCategory("RT Change Tag")
        Dim a As Integer = NewCopy("Rent Change Tag", "RCT1", cat), b As Integer = NewCopy("Rent Change Tag", "RCT2", cat)
        Dim day As Date = Today.AddDays(11)
        NewReservation(a, cust, day)
        Harness.Dialogs.Clear()
        Dim form As frmReservations_Edit = ManageReservations(day)
        ' RCT1's row is selected before the change-tag dialog opens.
        Harness.Run(Sub() Row(form.lstviewReservations, 1, "RCT1").Selected = True)
        WithModal(Of frmReservations_Edit_ChangeTag)(Sub(f)
                                                         ' In the change-tag dialog the tag is in column 2.
                                                         Row(f.lstviewRentalItems, 2, "RCT2").Selected = True
                                                         Harness.Click(f, "cmdSwop")
                                                     End Sub, Sub() Harness.Click(form, "cmdChangeTagNo"))
        AssertNoErrors()
        Assert.Contains("The tags have been swopped.", Harness.Dialogs)
        ' The customer's only reservation now points at copy b.
        Assert.Equal(CLng(b), CLng(Sql("SELECT ITEM_ID FROM VJ_RESERVATIONS WHERE CUST_REF = ?", cust)))
    End Sub
End Class
