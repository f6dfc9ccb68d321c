Imports System.Reflection

''' <summary>
''' The xUnit collection "Program" keeps these tests from running in parallel with one another,
''' which they need because they all drive one program through SubMain's shared members and the same
''' database.
''' </summary>
<Collection("Program")>
Public Class CustomersTests

    ''' <summary>The text of the last balloon the program showed (SubMain.BallonError).</summary>
    Private Shared Function Balloon() As String
        ' Reads SubMain's private shared field by reflection and takes its Content late-bound, so
        ' this throws if the field holds Nothing.
        Return CStr(GetType(SubMain).GetField("BalloonHelp", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing).Content)
    End Function

    ''' <summary>Types the text key by key, as the keyboard does.</summary>
    Private Shared Sub Type(ByVal box As Control, ByVal text As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each c As Char In text
            ' Each character reaches the control as a character message with its code as wParam,
            ' so the control treats it as typed input and its length limit applies, which setting
            ' Text in code would bypass; the ID test relies on this for its cut to 13 characters.
            ' Reading box.Handle creates the window if it has none yet.
            wndProc.Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Customers > Add: fills the required fields (and the date of birth) and saves; returns the form.</summary>
    Private Shared Function AddCustomer(ByVal surname As String, Optional ByVal dob As String = "", Optional ByVal photo As String = "") As frmCustomers_Add
        ' The add form stays open after OK, so the caller owns the returned form and closes it, as
        ' the tests do.
        Harness.Click(SubMain.MainForm, "mnuAddCustomer")
        Dim form As frmCustomers_Add = Harness.OpenForm(Of frmCustomers_Add)()
        form.tbxName.Text = "Cust"
        form.tbxSurname.Text = surname
        ' The ID is built from the surname so that customers from different tests get different
        ' IDs; the first test finds its row by 'IDCuAdded'.
        form.tbxIDNo.Text = "ID" & surname
        form.tbxCustAddress.Text = "1 Road"
        ' An empty dob leaves the date of birth blank; a given one goes in as text, day first
        ' (dd/MM/yyyy) in these tests.
        form.tbxDOB.Text = dob
        ' The photo path is handed to the harness before the click that opens the file dialog, and
        ' Harness.OnDialog is cleared right after so no dialog handler stays set for the rest of
        ' the test.
        If photo <> "" Then
            Harness.AnswerFileDialog(form.OpenFileDialog1, photo)
            Harness.Click(form, "cmdAddPhotoFromFile")
            Harness.OnDialog = Nothing
        End If
        Harness.Click(form, "cmdOK")
        Return form
    End Function

    ''' <summary>A 4x4 picture to pick as the photo of customer "Cust" & surname; removes the copy the program would overwrite.</summary>
    Private Shared Function NewPhoto(ByVal surname As String) As String
        ' Every call writes the same temporary file, overwriting the last one, with a blank 4x4
        ' bitmap saved as JPEG.
        Dim photo As String = IO.Path.Combine(IO.Path.GetTempPath, "customer-photo.jpg")
        Using bmp As New Bitmap(4, 4)
            bmp.Save(photo, Imaging.ImageFormat.Jpeg)
        End Using
        ' Deleting the program's copy first means the test's File.Exists check can only pass if
        ' this run wrote the file; File.Delete does nothing for a missing file but throws if the
        ' Photos/Customers folder under SubMain.GetConSet(1) does not exist.
        IO.File.Delete(CStr(SubMain.GetConSet(1)) & "/Photos/Customers/Cust" & surname & ".jpg")
        Return photo
    End Function

    Private Shared Function Ref(ByVal surname As String) As Integer
        ' The surname has to name a single customer for this scalar to be the right one; the tests
        ' give each of their customers a distinct Cu... surname.
        Return CInt(Sql("SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname))
    End Function

    ''' <summary>A customer menu's search window: finds the customer by surname, opens him; returns the form the menu leads to.</summary>
    Private Shared Function Pick(Of T As Form)(ByVal menu As String, ByVal surname As String) As T
        ' Serves the menus that first ask which customer: it searches by exact surname, and it
        ' returns the form of type T that opens after OK, or Nothing when none opens, which the
        ' contract test relies on when Pay Fines refuses a contract customer.
        Harness.Click(SubMain.MainForm, menu)
        Dim search As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
        search.cmbSearchBy.Text = "Surname"
        search.cmbSearchType.Text = "Equals"
        search.tbxSearchValue.Text = surname
        Harness.Click(search, "cmdSearch")
        ' Row 0 is the customer only if the search found him; with no match the list still has a
        ' first row, the "No Customers Found!" row that the find test checks, and that row would
        ' be selected instead.
        search.lstviewCustomers.Items(0).Selected = True
        Harness.Click(search, "cmdOK")
        Return Harness.OpenForm(Of T)()
    End Function

    ''' <summary>A contract plan with one item (category 1 at 5); returns its PLAN_ID.</summary>
    Private Shared Function Plan(ByVal name As String) As Integer
        ' The new plan's PLAN_ID is looked up again by name, so plan names must be unique; its one
        ' item (category 1 at 5) is what the edit test counts to see that editing keeps the items.
        Sql("INSERT INTO VJ_CONTRACT_PLANS (PLAN_NAME, PLAN_DESC) VALUES (?, 'Plan')", name)
        Dim id As Integer = CInt(Sql("SELECT PLAN_ID FROM VJ_CONTRACT_PLANS WHERE PLAN_NAME = ?", name))
        Sql("INSERT INTO VJ_CONTRACT_PLAN_ITEMS (PLAN_ID, CATEGORY_ID, RENTL_PRICE) VALUES (?, 1, 5)", id)
        Return id
    End Function

    ''' <summary>A copy titled title (ITEM_REF tag) that has no other copies; returns its RENTL_ID.</summary>
    Private Shared Function Title(ByVal name As String, ByVal tag As String) As Integer
        Sql("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID) VALUES (?, 1)", name)
        Dim id As Integer = CInt(Sql("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", name))
        ' The copy starts with TOTAL_INCOME 20 and rental status 'IN'. Paying a 25 fine on it
        ' gives the 45 the pay-fines test expects, and the single copy in gives the wishlist's "1
        ' Of 1 available".
        Sql("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID, TITLE, ITEM_REF, ITEM_TYPE, TOTAL_INCOME, ITEM_STATUS, ITEM_RENTL_STATUS) VALUES (?, ?, ?, 'DVD', 20, 1, 'IN')", id, name, tag)
        Return id
    End Function

    ''' <summary>A new customer with an unpaid fine of each amount for a copy (tagged surname1, surname2 ...) returned
    ''' late, written as Fast Returns writes it (rows made here: returns are another helper's job).</summary>
    Private Shared Function FinedCustomer(ByVal surname As String, ByVal ParamArray fines() As Decimal) As Integer
        ' The add form is closed at once. The customer's balance starts at zero here, since fines
        ' of 10 and 25 leave the -35 the pay-fines test reads.
        AddCustomer(surname).Close()
        Dim cust As Integer = Ref(surname)
        For i As Integer = 0 To fines.Length - 1
            ' Copies are tagged surname & (i + 1), for example CuPayer1 for the 10 fine and
            ' CuPayer2 for the 25 fine; the tag is also the title, so each fine has its own title
            ' with one copy.
            Dim tag As String = surname & (i + 1)
            Title(tag, tag)
            Sql("INSERT INTO VJ_RENTAL_TRANS_HEADER (CUST_REF, PAYMENT_TYPE, TOTAL_AMOUNT, RENTED_DTE, LAST_UPD_PSN) VALUES (?, 'Cash', 20, ?, 'VJ User')", cust, Today.AddDays(-3))
            ' MAX(RENTL_TRANS_ID) picks the header inserted just before, which holds only while
            ' nothing else inserts a transaction between the two statements; the copy is found by
            ' its tag, and the fine is written unpaid.
            Sql("INSERT INTO VJ_RENTAL_TRANS_FINES (CUST_REF, RENTL_TRANS_ID, ITEM_ID, FINE_AMNT, REASON, LAST_UPD_PSN, PAID) VALUES (?, (SELECT MAX(RENTL_TRANS_ID) FROM VJ_RENTAL_TRANS_HEADER), (SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?), ?, ?, 'VJ User', FALSE)", cust, tag, fines(i), tag & " returned late")
            ' The balance drops by each fine, so paying or deleting a fine shows up as the balance
            ' rising by that amount.
            Sql("UPDATE VJ_CUSTOMERS SET ACC_BAL = ACC_BAL - ? WHERE CUST_REF = ?", fines(i), cust)
        Next
        Return cust
    End Function

    <Fact>
    Public Sub AddCustomerSavesTheDetailsAndTheDateOfBirthTyped()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        ' Clearing the recorded dialogs first makes Assert.Empty below cover only
                        ' what adding this customer showed.
                        Harness.Dialogs.Clear()
                        Dim form As frmCustomers_Add = AddCustomer("CuAdded", "12/03/1985", NewPhoto("CuAdded"))
                        Assert.Empty(Harness.Dialogs)
                        ' The stored photo is a path relative to the folder from
                        ' SubMain.GetConSet(1), written with backslashes; the check below builds
                        ' the same file's full path with forward slashes.
                        Assert.Equal("\Photos\Customers\CustCuAdded.jpg", Sql("SELECT CUST_PHOTO FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'CuAdded'"))
                        Assert.True(IO.File.Exists(CStr(SubMain.GetConSet(1)) & "/Photos/Customers/CustCuAdded.jpg"), "photo file")
                        ' "12/03/1985" was saved as 12 March 1985 (#3/12/1985# is month first), so
                        ' the form reads typed dates day first.
                        Assert.Equal(#3/12/1985#, CDate(Sql("SELECT CUST_DOB FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'CuAdded'")))
                        Assert.True(CBool(Sql("SELECT ACC_STATUS FROM VJ_CUSTOMERS WHERE CUST_ID_NO = 'IDCuAdded'")))
                        ' After saving, the add form enables its renters button; the renter test
                        ' below uses that button on the same open form.
                        Assert.True(form.cmdAddRenters.Enabled)
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AddCustomerRefusesAnExistingCustomerAndAnIdLongerThanIDChars()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuTwin").Close()
                        ' The toolbar button leads to the same add form as the menu that
                        ' AddCustomer uses.
                        Harness.Click(SubMain.MainForm, "cmdbarNewCust")
                        Dim form As frmCustomers_Add = Harness.OpenForm(Of frmCustomers_Add)()
                        form.tbxName.Text = "Cust"
                        form.tbxSurname.Text = "CuTwin"
                        form.tbxCustAddress.Text = "2 Road"
                        ' Twenty digits are typed key by key and only the first 13 remain, a cut
                        ' that assigning Text directly would not show.
                        Type(form.tbxIDNo, "12345678901234567890")
                        Assert.Equal("1234567890123", form.tbxIDNo.Text)
                        ' Both the ID and the address differ from the first CuTwin's, so the
                        ' refusal shows that the duplicate check does not need a matching ID or
                        ' address.
                        Harness.Click(form, "cmdOK")
                        Assert.Equal("This customer already exists.", Balloon())
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'CuTwin'"))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub FindCustomerBySurnameAndEditTheAddressAndDateOfBirth()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuFindme").Close()
                        Harness.Click(SubMain.MainForm, "mnuEditCustomer")
                        Dim search As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
                        search.cmbSearchBy.Text = "Surname"
                        search.cmbSearchType.Text = "Begins With"
                        search.tbxSearchValue.Text = "Findme"
                        Harness.Click(search, "cmdSearch")
                        ' "CuFindme" does not begin with "Findme", so nothing matches and the
                        ' list's first row carries the no-match message in its second column.
                        Assert.Equal("No Customers Found!", search.lstviewCustomers.Items(0).SubItems(1).Text)
                        ' Contains finds "Findme" inside "CuFindme"; Assert.Single also shows that
                        ' the no-match row is gone.
                        search.cmbSearchType.Text = "Contains"
                        Harness.Click(search, "cmdSearch")
                        Assert.Single(search.lstviewCustomers.Items)
                        search.lstviewCustomers.Items(0).Selected = True
                        Harness.Click(search, "cmdOK")
                        Dim edit As frmCustomerEdit = Harness.OpenForm(Of frmCustomerEdit)()
                        Assert.Equal("1 Road", edit.tbxCustAddress.Text)
                        ' Fields are changed only after Edit is clicked, and then Save writes
                        ' them.
                        Harness.Click(edit, "cmdEdit")
                        edit.tbxCustAddress.Text = "9 New Road"
                        ' Typed day first, "01/02/1990" is 1 February 1990, the #2/1/1990# checked
                        ' below.
                        edit.tbxDOB.Text = "01/02/1990"
                        Harness.Click(edit, "cmdSave")
                        Assert.Equal("9 New Road", Sql("SELECT CUST_ADDRESS FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'CuFindme'"))
                        Assert.Equal(#2/1/1990#, CDate(Sql("SELECT CUST_DOB FROM VJ_CUSTOMERS WHERE CUST_SURNAME = 'CuFindme'")))
                        edit.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub FindCustomerStaysOpenWhenOKIsRefused()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuRefused").Close()
                        ' Making the customer both inactive and a contract customer gives both
                        ' menus grounds to refuse him; the contract payment test shows that Pay
                        ' Fines refuses contract customers.
                        Sql("UPDATE VJ_CUSTOMERS SET ACC_STATUS = FALSE, CONTRCT_CUST = TRUE WHERE CUST_SURNAME = 'CuRefused'")
                        For Each menu As String In {"mnuCust_NewContPayment", "mnuCust_PayFines"}
                            Harness.Click(SubMain.MainForm, menu)
                            Dim search As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
                            ' OK with no customer selected must show the balloon and leave the
                            ' search window open.
                            Harness.Click(search, "cmdOK")
                            Assert.Equal("Please select a customer", Balloon())
                            Assert.False(search.IsDisposed, menu & ": no selection")
                            search.cmbSearchBy.Text = "Surname"
                            search.cmbSearchType.Text = "Equals"
                            search.tbxSearchValue.Text = "CuRefused"
                            Harness.Click(search, "cmdSearch")
                            search.lstviewCustomers.Items(0).Selected = True
                            ' Clearing here lets Assert.Single count only the refusal, and its
                            ' text goes into the failure message if the window closed anyway.
                            Harness.Dialogs.Clear()
                            Harness.Click(search, "cmdOK")
                            Assert.Single(Harness.Dialogs)
                            Assert.False(search.IsDisposed, menu & ": " & Harness.Dialogs(0))
                            search.Close()
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub AuthorisedRenterAddedFromTheNewCustomerShowsOnBothForms()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim form As frmCustomers_Add = AddCustomer("CuRenter")
                        ' The renter window is opened from the add form that is still open after
                        ' saving, so the renter belongs to the customer just saved.
                        Harness.Click(form, "cmdAddRenters")
                        Dim renters As frmCustomers_AddAuthRenters = Harness.OpenForm(Of frmCustomers_AddAuthRenters)()
                        renters.tbxName.Text = "Kid"
                        renters.tbxSurname.Text = "CuRenter"
                        renters.tbxCellNo.Text = "0821234567"
                        renters.cmbPG.Text = "PG 13"
                        Harness.Click(renters, "cmdSave")
                        renters.Close()
                        ' The add form is brought back to the front after the renter window
                        ' closes, before its renters list is read.
                        form.Activate()
                        Assert.Equal("Kid CuRenter", form.lstviewAuth_Renters.Items(0).Text)
                        ' The "PG 13" chosen in cmbPG is what lands in AUTH_PERNTL_CONTROL.
                        Assert.Equal("PG 13", Sql("SELECT AUTH_PERNTL_CONTROL FROM VJ_AUTH_RENTERS WHERE CUST_REF = ?", Ref("CuRenter")))
                        form.Close()
                        ' The edit form, reached through the search window, lists the same renter
                        ' with the cell number in its second column.
                        Dim edit As frmCustomerEdit = Pick(Of frmCustomerEdit)("mnuEditCustomer", "CuRenter")
                        Assert.Equal("0821234567", edit.lstviewAuth_Renters.Items(0).SubItems(1).Text)
                        edit.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AuthorisedRenterIsSavedOnceAndNeverWithoutAName()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim form As frmCustomers_Add = AddCustomer("CuRenterOnce")
                        Harness.Click(form, "cmdAddRenters")
                        Dim renters As frmCustomers_AddAuthRenters = Harness.OpenForm(Of frmCustomers_AddAuthRenters)()
                        ' Five saves follow: Save2 on the empty form, Save once a name is typed,
                        ' Save2 again, then Add New and both saves with no new name typed; of
                        ' these only one row may reach VJ_AUTH_RENTERS.
                        Harness.Click(renters, "cmdSave2")
                        renters.tbxName.Text = "Kid"
                        renters.tbxSurname.Text = "CuRenterOnce"
                        Harness.Click(renters, "cmdSave")
                        Harness.Click(renters, "cmdSave2")
                        Harness.Click(renters, "cmdAddNew")
                        Harness.Click(renters, "cmdSave")
                        Harness.Click(renters, "cmdSave2")
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_AUTH_RENTERS WHERE CUST_REF = ?", Ref("CuRenterOnce")))
                        renters.Close()
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheCameraWithoutADeviceBringsBackTheCustomer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuAddCustomer")
                        Dim form As frmCustomers_Add = Harness.OpenForm(Of frmCustomers_Add)()
                        form.tbxName.Text = "Cust"
                        form.tbxSurname.Text = "CuPhoto"
                        Harness.Click(form, "cmdAddPhoto")
                        Dim camera As frmCustomer_CapPhoto = Harness.OpenForm(Of frmCustomer_CapPhoto)()
                        Assert.False(camera.cmdCapture.Enabled)
                        Harness.Click(SubMain.MainForm, "mnuCust_AddRemoveTypes") ' another window now stands between them
                        Harness.Dialogs.Clear()
                        Harness.Click(camera, "cmdClose")
                        Assert.Empty(Harness.Dialogs)
                        ' Closing the capture window must hand the focus back to the customer
                        ' form, not to the types window opened last, and it must show no dialog.
                        Assert.Same(form, SubMain.MainForm.ActiveMdiChild)
                        ' The types window opened by the menu is still open and is closed here so
                        ' it does not linger.
                        Harness.OpenForm(Of frmCustomers_CustomerTypes)().Close()
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub BirthdaysListCustomersBornOnThisDayFromTheMenuAndAtLogIn()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Each row becomes surname and age from columns 2 and 4, for example "CuBirthday 28" for a
        ' customer born on this day 28 years ago; column 3 holds the birth date.
        Dim born As Func(Of frmCustomer_BirthDays, String()) = Function(f) f.lstviewCustomers.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & " " & i.SubItems(4).Text).ToArray
        Harness.Run(Sub()
                        AddCustomer("CuBirthday", Format(Today.AddYears(-28), "dd/MM/yyyy")).Close()
                        ' This birthday falls tomorrow, so the list must leave this customer out.
                        AddCustomer("CuTomorrow", Format(Today.AddYears(-28).AddDays(1), "dd/MM/yyyy")).Close()
                        Harness.Click(SubMain.MainForm, "mnuCust_CheckCustomersBirthday")
                        Dim list As frmCustomer_BirthDays = Harness.OpenForm(Of frmCustomer_BirthDays)()
                        Assert.Contains("CuBirthday 28", born(list))
                        Assert.Equal(Format(Today.AddYears(-28), "dd/MM/yyyy"), list.lstviewCustomers.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = "CuBirthday").SubItems(3).Text)
                        Assert.DoesNotContain(born(list), Function(s) s.StartsWith("CuTomorrow"))
                        list.Close()
                    End Sub)
        ' Turning ShowCustBdaysOnStartup on in the config file beside the program makes the next
        ' login open the birthday list; the Finally turns it off again even if the login throws,
        ' so later logins do not get the list.
        Dim settings As New clsConfigSettingClass With {.DocumentName = Application.StartupPath & "\Video_Junky.config"}
        settings.MyPut("ShowCustBdaysOnStartup", "True")
        Try
            Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Finally
            settings.MyPut("ShowCustBdaysOnStartup", "False")
        End Try
        Harness.Run(Sub()
                        ' No menu is clicked here, so the list checked is the one the login
                        ' opened.
                        Dim list As frmCustomer_BirthDays = Harness.OpenForm(Of frmCustomer_BirthDays)()
                        Assert.Contains("CuBirthday 28", born(list))
                        list.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AdjustBalanceNeedsAReasonAndRecordsTheOldAndNewBalance()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuAdjust").Close()
                        Dim cust As Integer = Ref("CuAdjust")
                        ' The balance is set straight to -15 in the database so the old value that
                        ' gets recorded is known.
                        Sql("UPDATE VJ_CUSTOMERS SET ACC_BAL = -15 WHERE CUST_REF = ?", cust)
                        Dim form As frmCustomer_AdjustBalance = Pick(Of frmCustomer_AdjustBalance)("mnuCust_AdjustBalance", "CuAdjust")
                        form.tbxAmount.Text = "40"
                        ' Saving without a reason shows the balloon and leaves the balance as it
                        ' was.
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Please enter a reason for adjusting the balance", Balloon())
                        Assert.Equal(-15D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
                        form.tbxAdjReason.Text = "Goodwill"
                        ' The amount is the new balance, not an addition: -15 becomes 40, not 25,
                        ' and the adjustment row keeps -15 as OLDBAL and 40 as NEWBAL.
                        Harness.Click(form, "cmdSave")
                        Assert.Equal(40D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
                        Assert.Equal(-15D, Num("SELECT OLDBAL FROM VJ_CUST_BALANCE_ADJUSTMENTS WHERE CUST_REF = ? AND NEWBAL = 40 AND REASON = 'Goodwill'", cust))
                        ' FormatCurrency follows the current culture, so the label is compared in
                        ' that culture's format.
                        Assert.Equal(FormatCurrency(40), form.lblBalance.Text)
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub CustomerTypesAreAddedOnceAndRemoved()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuCust_AddRemoveTypes")
                        Dim form As frmCustomers_CustomerTypes = Harness.OpenForm(Of frmCustomers_CustomerTypes)()
                        Harness.Dialogs.Clear()
                        ' CuGold is entered twice, and the second entry must be refused with a
                        ' dialog rather than added.
                        For Each name As String In {"CuGold", "CuSilver", "CuGold"}
                            form.tbxCustType.Text = name
                            Harness.Click(form, "cmdAdd")
                        Next
                        form.lstviewCustTypes.FindItemWithText("CuSilver").Selected = True
                        ' Removing asks for confirmation, recorded as the second dialog; the save
                        ' afterwards writes the list to VJ_LIST_LOOKUPS.
                        Harness.Click(form, "cmdDelete")
                        Harness.Click(form, "cmdSave")
                        ' The expected dialogs come in this order: the duplicate refusal, then the
                        ' remove question.
                        Assert.Equal({"This item is already added!", "Are you sure you want to remove this item?"}, Harness.Dialogs.ToArray)
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'CustType' AND ListItem = 'CuGold'"))
                        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'CustType' AND ListItem = 'CuSilver'"))
                        ' Standard, untouched in the form, must still be there once after the
                        ' save.
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'CustType' AND ListItem = 'Standard'"))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub PayFinesPaysTheTickedLateReturnFine()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        ' Fines of 10 and 25 give a balance of -35 and the copies CuPayer1 and
                        ' CuPayer2.
                        Dim cust As Integer = FinedCustomer("CuPayer", 10, 25)
                        Dim form As frmCustomer_PayFines = Pick(Of frmCustomer_PayFines)("mnuCust_PayFines", "CuPayer")
                        Assert.Equal(FormatCurrency(-35), form.lblBalance.Text)
                        ' Fines are told apart by the amount in column 2; ticking only the 25 fine
                        ' makes Calc total 25.
                        form.lstviewOutstandingFines.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = FormatCurrency(25)).Checked = True
                        Harness.Click(form, "cmdCalc")
                        Assert.Equal(FormatCurrency(25), form.lblTotal.Text)
                        Harness.Click(form, "cmdPay")
                        ' 25 of the 35 owed is paid: the balance goes from -35 to -10, the unpaid
                        ' fines add up to 10, and the fined copy earns it, 20 + 25 = 45.
                        Assert.Equal(-10D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
                        Assert.Equal(10D, Num("SELECT SUM(FINE_AMNT) FROM VJ_RENTAL_TRANS_FINES WHERE CUST_REF = ? AND NOT PAID", cust))
                        Assert.Equal(45D, Num("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'CuPayer2'"))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub DeleteFinesRemovesTheTickedFineAndCreditsTheCustomer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim cust As Integer = FinedCustomer("CuWaived", 10, 25)
                        Dim form As frmCustomer_UnFine = Pick(Of frmCustomer_UnFine)("mnuCust_DeleteFines", "CuWaived")
                        ' In this list the amount is in column 3.
                        form.lstviewFines.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(3).Text = FormatCurrency(25)).Checked = True
                        Harness.Dialogs.Clear()
                        Harness.Click(form, "cmddeleteFine")
                        Assert.Single(Harness.Dialogs)
                        ' Deleting the 25 fine credits it back (-35 + 25 = -10) and removes the
                        ' row itself, so the sum over all the customer's fines, paid or not, is
                        ' 10.
                        Assert.Equal(-10D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
                        Assert.Equal(10D, Num("SELECT SUM(FINE_AMNT) FROM VJ_RENTAL_TRANS_FINES WHERE CUST_REF = ?", cust))
                        Assert.Single(form.lstviewFines.Items)
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub NewContractPlanIsSavedWithItsItems()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuContractPlan_New")
                        Dim form As frmContractPlans_New = Harness.OpenForm(Of frmContractPlans_New)()
                        form.tbxPlanName.Text = "CuPlan New"
                        form.tbxDesc.Text = "Cheaper"
                        form.cmdRentalCat.SelectedIndex = 0
                        form.tbxPrice.Text = "7.50"
                        ' Save and Close with no item in the plan must leave the form open.
                        Harness.Click(form, "cmdSaveAndClose")
                        Assert.False(form.IsDisposed, "closed with nothing saved")
                        Harness.Click(form, "cmdAdd")
                        ' The same category is added twice, and the second Add is refused with the
                        ' balloon, so the plan keeps one item.
                        Harness.Click(form, "cmdAdd")
                        Assert.Equal("This category is already added", Balloon())
                        Harness.Click(form, "cmdSave")
                        Dim id As Integer = CInt(Sql("SELECT PLAN_ID FROM VJ_CONTRACT_PLANS WHERE PLAN_NAME = 'CuPlan New' AND PLAN_DESC = 'Cheaper'"))
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_CONTRACT_PLAN_ITEMS WHERE PLAN_ID = ?", id))
                        ' "7.50" is stored as 7.5 under the category selected in the combo.
                        Assert.Equal(7.5D, Num("SELECT RENTL_PRICE FROM VJ_CONTRACT_PLAN_ITEMS WHERE PLAN_ID = ? AND CATEGORY_ID = ?", id, form.cmdRentalCat.SelectedValue))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub ContractPlanIsEditedAndDeletedUnlessInUse()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        ' One plan has no customer and may be deleted; the customer below is put
                        ' on PLAN_ID 1, which the contract test shows to be Standard, so Standard
                        ' is in use.
                        Dim free As Integer = Plan("CuPlan Free")
                        AddCustomer("CuOnPlan").Close()
                        Sql("UPDATE VJ_CUSTOMERS SET PLAN_ID = 1, CONTRCT_CUST = TRUE WHERE CUST_REF = ?", Ref("CuOnPlan"))
                        Harness.Click(SubMain.MainForm, "mnuContractPlan_Edit")
                        Dim form As frmContractPlans_EditView = Harness.OpenForm(Of frmContractPlans_EditView)()
                        form.cmbPlanName.SelectedIndex = form.cmbPlanName.FindStringExact("CuPlan Free")
                        Assert.Equal("Plan", form.tbxDesc.Text)
                        ' An empty description must block Save and Close.
                        form.tbxDesc.Text = ""
                        Harness.Click(form, "cmdSaveAndClose")
                        Assert.False(form.IsDisposed, "closed with nothing saved")
                        form.tbxDesc.Text = "Changed"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Changed", Sql("SELECT PLAN_DESC FROM VJ_CONTRACT_PLANS WHERE PLAN_ID = ?", free))
                        ' Editing the description keeps the plan's one item.
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_CONTRACT_PLAN_ITEMS WHERE PLAN_ID = ?", free))
                        Harness.Click(form, "cmdDelete")
                        Assert.Equal(0D, Num("SELECT COUNT(*) FROM VJ_CONTRACT_PLANS WHERE PLAN_ID = ?", free))
                        Harness.Dialogs.Clear()
                        form.cmbPlanName.SelectedIndex = form.cmbPlanName.FindStringExact("Standard")
                        ' A customer is on Standard, so its delete is refused with one dialog and
                        ' the plan stays.
                        Harness.Click(form, "cmdDelete")
                        Assert.StartsWith("You cannot delete this plan.", Harness.Dialogs.Single)
                        Assert.Equal(1D, Num("SELECT COUNT(*) FROM VJ_CONTRACT_PLANS WHERE PLAN_NAME = 'Standard'"))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub ContractPaymentSetsThePlanAndBalanceAndFinesAreThenNotPaidByCash()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuContract").Close()
                        Dim cust As Integer = Ref("CuContract")
                        Dim form As frmContractPayment = Pick(Of frmContractPayment)("mnuCust_NewContPayment", "CuContract")
                        form.cmbPlanName.SelectedIndex = form.cmbPlanName.FindStringExact("Standard")
                        ' Save and Close with no amount must leave the form open.
                        Harness.Click(form, "cmdSaveAndClose")
                        Assert.False(form.IsDisposed, "closed with nothing saved")
                        form.tbxAmount.Text = "100"
                        Harness.Click(form, "cmdSave")
                        Assert.Equal("Standard", form.lblCurrentPlan.Text)
                        ' The payment puts the customer on plan 1 as a contract customer, sets his
                        ' balance to the 100 paid and records the payment under the plan's name.
                        Assert.Equal(1, CInt(Sql("SELECT PLAN_ID FROM VJ_CUSTOMERS WHERE CUST_REF = ? AND CONTRCT_CUST", cust)))
                        Assert.Equal(100D, Num("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_REF = ?", cust))
                        Assert.Equal(100D, Num("SELECT AMOUNT_PAID FROM VJ_CONTRACT_PAYMENT_TRANS WHERE CUST_REF = ? AND PLAN_NAME = 'Standard'", cust))
                        form.Close()
                        Harness.Dialogs.Clear()
                        ' Pay Fines now refuses him: no pay-fines form opens, so Pick returns
                        ' Nothing, and the one dialog gives the reason.
                        Assert.Null(Pick(Of frmCustomer_PayFines)("mnuCust_PayFines", "CuContract"))
                        Assert.StartsWith("This customer is a contract customer.", Harness.Dialogs.Single)
                    End Sub)
    End Sub

    <Fact>
    Public Sub WishlistTakesARentalAndAComingSoonTitle()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuWisher").Close()
                        Dim rental As Integer = Title("CuWish Rental", "CuWish1")
                        ' The coming-soon title is inserted directly, with a release date 30 days
                        ' ahead.
                        Sql("INSERT INTO VJ_RENTAL_COMMING_SOON (TITLE, CATEGORY_ID, GENRE, RELEASE_DTE) VALUES ('CuWish Soon', 1, 'Drama', ?)", Today.AddDays(30))
                        Dim soon As Integer = CInt(Sql("SELECT CS_ID FROM VJ_RENTAL_COMMING_SOON WHERE TITLE = 'CuWish Soon'"))
                        Dim form As frmCustomers_Wishlist_Add = Pick(Of frmCustomers_Wishlist_Add)("mnuCust_AddWishlistItem", "CuWisher")
                        form.Refresh()
                        ' Answers the two picker windows the add buttons open: each is filled, its
                        ' item added and the window closed here, returning True, while any other
                        ' window gets False. The Finally removes this handler even if a click
                        ' throws.
                        Harness.OnDialog = Function(d As Form)
                                               If TypeOf d Is frmRentals_FindItem Then
                                                   Dim find As frmRentals_FindItem = d
                                                   find.cmbSearchBy.Text = "Title"
                                                   find.cmbSearchType.Text = "Equals"
                                                   find.tbxSearchValue.Text = "CuWish Rental"
                                                   Harness.Click(find, "cmdSearch")
                                                   find.lstviewRentalItems.Items(0).Selected = True
                                                   Harness.Click(find, "cmdAddItem")
                                               ElseIf TypeOf d Is frmRentals_ComingSoon_List Then
                                                   Dim list As frmRentals_ComingSoon_List = d
                                                   list.lstviewRentals.FindItemWithText("CuWish Soon").Selected = True
                                                   Harness.Click(list, "cmdAddItem")
                                               Else
                                                   Return False
                                               End If
                                               d.Close()
                                               Return True
                                           End Function
                        Try
                            Harness.Click(form, "cmdAddFromRentals")
                            Harness.Click(form, "cmdAddFromComingSoon")
                        Finally
                            Harness.OnDialog = Nothing
                        End Try
                        Harness.Click(form, "cmdSave")
                        Dim cust As Integer = Ref("CuWisher")
                        ' The rental row keeps the title's RENTL_ID and the coming-soon row keeps
                        ' its CS_ID.
                        Assert.Equal(rental, CInt(Sql("SELECT RENTL_ID FROM VJ_CUST_WISHLISTS WHERE CUST_REF = ? AND TITLE = 'CuWish Rental'", cust)))
                        Assert.Equal(soon, CInt(Sql("SELECT CS_ID FROM VJ_CUST_WISHLISTS WHERE CUST_REF = ? AND TITLE = 'CuWish Soon'", cust)))
                        form.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub WishlistShowsAvailabilityAndDeletesTheSelectedItem()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        AddCustomer("CuViewer").Close()
                        Dim cust As Integer = Ref("CuViewer")
                        Dim rental As Integer = Title("CuView Rental", "CuView1")
                        ' Wishlist rows are written directly, one tied to the rental title and one
                        ' with no RENTL_ID.
                        Sql("INSERT INTO VJ_CUST_WISHLISTS (CUST_REF, RENTL_ID, TITLE, RENTAL_TYPE) VALUES (?, ?, 'CuView Rental', 'DVD')", cust, rental)
                        Sql("INSERT INTO VJ_CUST_WISHLISTS (CUST_REF, RENTL_ID, TITLE, RENTAL_TYPE) VALUES (?, NULL, 'CuView Soon', 'DVD')", cust)
                        Dim form As frmCustomers_Wishlist_EditView = Pick(Of frmCustomers_Wishlist_EditView)("mnuCust_ViewEditWishlist", "CuViewer")
                        ' Passing True also searches subitems, from row 0, so the title is found
                        ' in whichever column shows it.
                        Dim item As ListViewItem = form.lstviewWishlist.FindItemWithText("CuView Rental", True, 0)
                        ' The title has one copy and it is in, so one of one is available.
                        Assert.Equal("1 Of 1 available", item.SubItems(3).Text)
                        item.Selected = True
                        Harness.Click(form, "cmdDelete")
                        ' group_concat joins the titles left, so a single title shows that only
                        ' the selected row was deleted.
                        Assert.Equal("CuView Soon", Sql("SELECT group_concat(TITLE) FROM VJ_CUST_WISHLISTS WHERE CUST_REF = ?", cust))
                        Assert.Single(form.lstviewWishlist.Items)
                        form.Close()
                    End Sub)
    End Sub
End Class
