''' <summary>
''' Exercises the rental-item screens reached from the main menu: adding and editing titles with
''' their copies, actors, covers and trailers, tag checks and renames, and categories. It also
''' covers transfers to sale stock, coming-soon titles, cover and trailer mapping, and the trailer
''' player. NewTitle seeds a title and its copies straight into the database, while NewItemForm and
''' OpenEditRental open forms through the menu and must run inside Harness.Run. OpenComingSoon runs
''' its own Harness.Run and returns the list still open for the caller's next Run. The tests share
''' the database reached through Sql, the media folder given by SubMain.GetConSet(1), and
''' Harness.Dialogs, which most tests clear before their Run and inspect after it.
''' </summary>
<Collection("Program")>
Public Class RentalItemsTests

    ''' <summary>A title with one copy per tag in category 1; returns its RENTL_ID.</summary>
    Private Shared Function NewTitle(ByVal title As String, ByVal ParamArray tags() As String) As Integer
        ' The title goes into category 1, the category the move and coming-soon tests work in. Its
        ' RENTL_ID is read back by title, so each test uses a title of its own.
        Sql("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID) VALUES (?, 1)", title)
        Dim rentlId As Integer = CInt(Sql("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", title))
        For Each tag As String In tags
            ' Each tag becomes one DVD copy costing 10, with ITEM_STATUS 1 and rental status 'IN';
            ' with no tags the title has no copies.
            Sql("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID, TITLE, ITEM_REF, ITEM_TYPE, ITEM_COST, ITEM_STATUS, ITEM_RENTL_STATUS) VALUES (?, ?, ?, 'DVD', 10, 1, 'IN')", rentlId, title, tag)
        Next
        Return rentlId
    End Function

    ''' <summary>A 4x4 picture to pick as a cover; deletes the cover the program would save for title, so no overwrite prompt shows.</summary>
    Private Shared Function NewCover(ByVal title As String) As String
        ' A fixed temp file, rewritten on every call; later checks look only at its width of 4
        ' pixels.
        Dim cover As String = IO.Path.Combine(IO.Path.GetTempPath, "rentals-cover.jpg")
        Using bmp As New Bitmap(4, 4)
            bmp.Save(cover, Imaging.ImageFormat.Jpeg)
        End Using
        ' The program saves a cover as <media folder>/Photos/Covers/<title>.jpg. File.Delete does
        ' nothing when that file is absent, so a first run passes this step too.
        IO.File.Delete(CStr(SubMain.GetConSet(1)) & "/Photos/Covers/" & title & ".jpg")
        Return cover
    End Function

    ''' <summary>Rental Items > New Rental Item with the title, the first type, the cost and a copy per tag added; call inside Harness.Run.</summary>
    Private Shared Function NewItemForm(ByVal title As String, ByVal cost As String, ByVal ParamArray tags() As String) As frmRentals_Add_Item
        Harness.Click(SubMain.MainForm, "mnuRentals_NewRentalItem")
        Dim form As frmRentals_Add_Item = Harness.OpenForm(Of frmRentals_Add_Item)()
        form.tbxTitle.Text = title
        ' Index 0 picks the first rental type in the list; the add test expects the copies saved
        ' with ITEM_TYPE 'DVD'.
        form.cmbType.SelectedIndex = 0
        form.tbxCostPrice.Text = cost
        For Each tag As String In tags
            ' Each tag is typed and added as its own copy row, and the form is returned unsaved.
            form.tbxTagNo.Text = tag
            Harness.Click(form, "cmdAdd")
        Next
        Return form
    End Function

    ''' <summary>Rental Items > View/Edit, the title searched for and its row opened; call inside Harness.Run.</summary>
    Private Shared Function OpenEditRental(ByVal title As String) As frmRentals_Edit_Rental
        Harness.Click(SubMain.MainForm, "mnuRentals_ViewEditRentalItems")
        Dim find As frmRentals_FindItem = Harness.OpenForm(Of frmRentals_FindItem)()
        find.tbxSearchValue.Text = title
        Harness.Click(find, "cmdSearch")
        ' The first search result is selected and double-clicked to open the edit form. The finder
        ' is disposed first, so the form returned is the editor.
        find.lstviewRentalItems.Items(0).Selected = True
        Harness.Click(find, "lstviewRentalItems", "DoubleClick")
        find.Dispose()
        Return Harness.OpenForm(Of frmRentals_Edit_Rental)()
    End Function

    <Fact>
    Public Sub NewRentalItemSavesTitleCopiesActorsCoverAndTrailer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' The trailer is an empty file, since only its path is stored.
        Dim cover As String = NewCover("Add Title 1"), trailer As String = IO.Path.Combine(IO.Path.GetTempPath, "add-title-1.avi")
        IO.File.WriteAllText(trailer, "")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Dim form As frmRentals_Add_Item = NewItemForm("Add Title 1", "12", "ADD1", "ADD2")
                        form.tbxActor.Text = "Actor One"
                        Harness.Click(form, "cmdAddActor")
                        ' The file dialog's answer is set before the click that shows it: the 4x4
                        ' picture for the cover, then the empty file for the trailer.
                        Harness.AnswerFileDialog(form.OpenFileDialog1, cover)
                        Harness.Click(form, "cmdMapCover")
                        Harness.AnswerFileDialog(form.OpenFileTrailer, trailer)
                        Harness.Click(form, "cmdMapTrailer")
                        ' Clears any dialog handler before the save runs.
                        Harness.OnDialog = Nothing
                        Harness.Click(form, "cmdSave")
                        ' The picture box shows the picked cover, 4 pixels wide.
                        Assert.Equal(4, form.picCustPhoto.Image.Width)
                        form.Dispose()
                    End Sub)
        ' No dialog was recorded for the whole add, including the cover and trailer picks.
        Assert.Empty(Harness.Dialogs)
        ' COVER_PATH is stored relative to the media folder with backslashes, while TRAILER_PATH
        ' keeps the full temp path as picked.
        Dim rentlId As Object = Sql("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = 'Add Title 1' AND COVER_PATH = '\Photos\Covers\Add Title 1.jpg' AND TRAILER_PATH = ?", trailer)
        Assert.NotNull(rentlId)
        ' ADD1 and ADD2 give two copies, both at the typed cost 12 and of the first type.
        Assert.Equal(2L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE RENTL_ID = ? AND ITEM_COST = 12 AND ITEM_TYPE = 'DVD'", rentlId)))
        Assert.Equal("Actor One", Sql("SELECT ACTORS_NAME FROM VJ_RENTAL_ITEM_ACTORS WHERE RENTL_ID = ?", rentlId))
        ' The cover file itself is copied into the media folder under the title's name.
        Assert.True(IO.File.Exists(CStr(SubMain.GetConSet(1)) & "/Photos/Covers/Add Title 1.jpg"))
    End Sub

    <Fact>
    Public Sub SecondSaveButtonSavesUnlessTheActorBoxHasFocus()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Dim form As frmRentals_Add_Item = NewItemForm("Save Two Title", "8", "SAVE2A")
                        form.tbxActor.Text = "Typed Actor"
                        ' With focus in the actor box, cmdSave2 adds the typed actor to the list
                        ' instead of saving.
                        form.tbxActor.Focus()
                        Harness.Click(form, "cmdSave2")
                        Assert.Equal("Typed Actor", form.lstViewActors.Items(0).Text)
                        ' With focus elsewhere the same button saves, and a disabled cmdSave shows
                        ' that the save went through.
                        form.tbxTitle.Focus()
                        Harness.Click(form, "cmdSave2")
                        Assert.False(form.cmdSave.Enabled)
                        form.Dispose()
                        ' The edit form's cmdSave2 follows the same focus rule; cmdEdit is clicked
                        ' first to allow changes.
                        Dim edit As frmRentals_Edit_Rental = OpenEditRental("Save Two Title")
                        Harness.Click(edit, "cmdEdit")
                        edit.tbxDirector.Text = "Saved Twice"
                        edit.tbxTitle.Focus()
                        Harness.Click(edit, "cmdSave2")
                        Assert.False(edit.cmdSave.Enabled)
                        edit.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        ' One copy only, so the click made with focus in the actor box did not also save the
        ' title.
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'SAVE2A' AND TITLE = 'Save Two Title'")))
        Assert.Equal("Saved Twice", Sql("SELECT DIRECTOR FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = 'Save Two Title'"))
    End Sub

    <Fact>
    Public Sub AFailedSaveLeavesTheNewTitleOpenToSaveAgain()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Reads the non-public Db field of SubMain.VJDBConn by reflection, so the trigger is
        ' created on the program's own connection.
        Dim db As Common.DbConnection = CType(SubMain.VJDBConn.GetType.GetField("Db", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(SubMain.VJDBConn), Common.DbConnection)
        ' An SQLite trigger aborts any insert of 'Refused Actor' with the message 'disk full', so
        ' the first save fails at the actor insert.
        Sql(db, "CREATE TRIGGER REFUSE_ACTOR BEFORE INSERT ON VJ_RENTAL_ITEM_ACTORS WHEN NEW.ACTORS_NAME = 'Refused Actor' BEGIN SELECT RAISE(ABORT, 'disk full'); END")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Dim form As frmRentals_Add_Item = NewItemForm("Retry Title", "6", "RETRY1")
                        form.tbxActor.Text = "Refused Actor"
                        Harness.Click(form, "cmdAddActor")
                        Harness.Click(form, "cmdSave")
                        ' Dropping the trigger lets the second save on the same open form succeed.
                        Sql(db, "DROP TRIGGER REFUSE_ACTOR")
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
        ' Exactly one dialog, carrying the failure message; the retry raised none.
        Assert.Contains("disk full", Assert.Single(Harness.Dialogs))
        ' The retry stored the actor against the copy's title, and the two saves between them
        ' leave exactly one header row for the title.
        Assert.Equal("Refused Actor", Sql("SELECT ACTORS_NAME FROM VJ_RENTAL_ITEM_ACTORS WHERE RENTL_ID = (SELECT RENTL_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'RETRY1')"))
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = 'Retry Title'")))
    End Sub

    <Fact>
    Public Sub ViewEditChangesTheTitleItsActorsAndCopies()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim rentlId As Integer = NewTitle("Edit Title 1", "ED1")
        Sql("INSERT INTO VJ_RENTAL_ITEM_ACTORS (RENTL_ID, ACTORS_NAME) VALUES (?, 'Old Actor')", rentlId)
        Dim cover As String = NewCover("Edit Title 1")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Dim form As frmRentals_Edit_Rental = OpenEditRental("Edit Title 1")
                        ' The seeded actor and copy load when the form opens; SubItems(4) of a
                        ' copy row holds its tag.
                        Assert.Equal("Old Actor", form.lstViewActors.Items(0).Text)
                        Assert.Equal("ED1", form.lstviewRentalItems.Items(0).SubItems(4).Text)
                        Harness.Click(form, "cmdEdit")
                        form.tbxDirector.Text = "New Director"
                        Harness.AnswerFileDialog(form.OpenFileDialog1, cover)
                        Harness.Click(form, "cmdMapCover")
                        Assert.Equal(4, form.picCustPhoto.Image.Width)
                        form.tbxActor.Text = "New Actor"
                        Harness.Click(form, "cmdAddActor")
                        ' A second copy, ED2, at cost 7 with income 0, is added before the save.
                        form.cmbType.Text = "DVD"
                        form.tbxCostPrice.Text = "7"
                        form.tbxTotalIncome.Text = "0"
                        form.tbxTagNo.Text = "ED2"
                        Harness.Click(form, "cmdAdd")
                        Harness.Click(form, "cmdSave")
                        ' Row 0 is the seeded copy ED1, as checked on opening; double-clicking it
                        ' opens the copy editor.
                        form.lstviewRentalItems.Items(0).Selected = True
                        ' For the copy editor the handler clears Active, gives the reason
                        ' "Scratched", saves, closes it and returns True. Any other form gets
                        ' False.
                        Harness.OnDialog = Function(f)
                                               Dim item As frmRentals_Edit_EditItem = TryCast(f, frmRentals_Edit_EditItem)
                                               If item Is Nothing Then Return False
                                               item.chbActive.Checked = False
                                               item.tbxReason.Text = "Scratched"
                                               Harness.Click(item, "cmdSave")
                                               item.Close()
                                               Return True
                                           End Function
                        Harness.Click(form, "lstviewRentalItems", "DoubleClick")
                        ' Removes the handler so it does not stay set after this step.
                        Harness.OnDialog = Nothing
                        form.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        Assert.Equal("New Director", Sql("SELECT DIRECTOR FROM VJ_RENTAL_ITEM_HEADER WHERE RENTL_ID = ? AND COVER_PATH = '\Photos\Covers\Edit Title 1.jpg'", rentlId))
        ' Two actors: the seeded one and the one added here.
        Assert.Equal(2L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_ITEM_ACTORS WHERE RENTL_ID = ?", rentlId)))
        Assert.Equal(7.0, CDbl(Sql("SELECT ITEM_COST FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'ED2' AND RENTL_ID = ?", rentlId)))
        ' ED1 is stored inactive, with ITEM_STATUS 0 and the reason typed in the copy editor.
        Assert.Equal("Scratched", Sql("SELECT INACTIVE_REASON FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'ED1' AND ITEM_STATUS = 0"))
    End Sub

    <Fact>
    Public Sub LeavingTheEmptyIncomeBoxDoesNotFillItWithTheCost()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim rentlId As Integer = NewTitle("Income Title", "INC0")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Dim form As frmRentals_Edit_Rental = OpenEditRental("Income Title")
                        Harness.Click(form, "cmdEdit")
                        form.cmbType.Text = "DVD"
                        form.tbxCostPrice.Text = "7"
                        ' The focus events are raised directly. The cost box is entered and left
                        ' holding 7, then the empty income box is entered and left, as tabbing
                        ' through would do.
                        SalesSteps.Raise(form.tbxCostPrice, "Enter", EventArgs.Empty) ' back into the cost box
                        form.tbxCostPrice.Text = "7"
                        SalesSteps.Raise(form.tbxCostPrice, "Leave", EventArgs.Empty)
                        SalesSteps.Raise(form.tbxTotalIncome, "Enter", EventArgs.Empty) ' tabbing through the empty income box
                        SalesSteps.Raise(form.tbxTotalIncome, "Leave", EventArgs.Empty)
                        form.tbxTagNo.Text = "INC1"
                        Harness.Click(form, "cmdAdd")
                        form.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        ' Income stays 0; leaving the empty box did not fill it with the cost of 7.
        Assert.Equal(0.0, CDbl(Sql("SELECT TOTAL_INCOME FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'INC1' AND ITEM_COST = 7 AND RENTL_ID = ?", rentlId)))
    End Sub

    <Fact>
    Public Sub TagNumbersInUseAreRefused()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' TAKEN1 and TAKEN2 are already in use by another title.
        NewTitle("Taken Title", "TAKEN1", "TAKEN2")
        Harness.Run(Sub()
                        ' TAKEN1 is refused as in use and the second FREE1 as already listed,
                        ' leaving a single copy row. The refused FREE1 stays in the tag box.
                        Dim add As frmRentals_Add_Item = NewItemForm("Tag Check Title", "5", "TAKEN1", "FREE1", "FREE1")
                        Assert.Equal(1, add.lstviewRentalItems.Items.Count)
                        Assert.Equal("FREE1", add.tbxTagNo.Text)
                        add.Dispose()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ChangeRefNo")
                        Dim change As frmRentals_ChangeTagNo = Harness.OpenForm(Of frmRentals_ChangeTagNo)()
                        change.tbxOldTag.Text = "TAKEN1"
                        ' Renames TAKEN1 first to the in-use TAKEN2, then to a blank tag; both
                        ' must be refused.
                        For Each newTag As String In {"TAKEN2", ""}
                            change.tbxNewTag.Text = newTag
                            Harness.Click(change, "cmdSave")
                        Next
                        change.Dispose()
                    End Sub)
        ' TAKEN1 still exists exactly once, so neither rename went through.
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'TAKEN1'")))
    End Sub

    <Fact>
    Public Sub TagLookupShowsTheCopy()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewTitle("Lookup Title", "LOOK1")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_TagLookup")
                        Dim form As frmRentals_TagLookup = Harness.OpenForm(Of frmRentals_TagLookup)()
                        form.tbxtagno.Text = "LOOK1"
                        Harness.Click(form, "cmdFind")
                        form.Dispose()
                    End Sub)
        ' The lookup shows one dialog naming the title and, from the seeded copy, the rental
        ' status IN.
        Assert.Contains("Title: Lookup Title", Assert.Single(Harness.Dialogs))
        Assert.Contains("Rental Status: IN", Harness.Dialogs(0))
    End Sub

    <Fact>
    Public Sub ChangeTagNumberRenamesTheCopy()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewTitle("Retag Title", "OLD1")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ChangeRefNo")
                        Dim form As frmRentals_ChangeTagNo = Harness.OpenForm(Of frmRentals_ChangeTagNo)()
                        form.tbxOldTag.Text = "OLD1"
                        form.tbxNewTag.Text = "NEW1"
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
        ' The rename reports success in a dialog.
        Assert.Contains("Tag number changed successfully!", Harness.Dialogs)
        ' The copy keeps its title under the new tag.
        Assert.Equal("Retag Title", Sql("SELECT TITLE FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'NEW1'"))
    End Sub

    <Fact>
    Public Sub RentalTypesAndGenresAreSavedToTheLookupList()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_RentalType")
                        Dim types As frmRentals_RentalTypes = Harness.OpenForm(Of frmRentals_RentalTypes)()
                        ' A type and a genre are each added to their own list and saved.
                        types.tbxRentalType.Text = "Test Tape"
                        Harness.Click(types, "cmdAdd")
                        Harness.Click(types, "cmdSave")
                        types.Dispose()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ManageGenres")
                        Dim genres As frmRentals_RentalGenres = Harness.OpenForm(Of frmRentals_RentalGenres)()
                        genres.tbxRentalType.Text = "Test Genre"
                        Harness.Click(genres, "cmdAdd")
                        Harness.Click(genres, "cmdSave")
                        genres.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        ' Types are stored in VJ_LIST_LOOKUPS under 'Rental_Item_Type' and genres under 'Genre'.
        ' DVD must still be listed exactly once after the types list is saved.
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'Rental_Item_Type' AND ListItem = 'Test Tape'")))
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'Genre' AND ListItem = 'Test Genre'")))
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_LIST_LOOKUPS WHERE Type = 'Rental_Item_Type' AND ListItem = 'DVD'")))
    End Sub

    ''' <summary>
    ''' Runs under a decimal-point culture and a decimal-comma one: "3.5" in en-GB and "3,5" in
    ''' de-DE must both store 3.5, and likewise 1.25 for the fee.
    ''' </summary>
    <Theory>
    <InlineData("en-GB", "3.5", "1.25")>
    <InlineData("de-DE", "3,5", "1,25")>
    Public Sub CreateCategorySavesPriceLateFeeAndTimes(ByVal culture As String, ByVal cost As String, ByVal fee As String)
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' The thread culture is kept here, then set and restored inside the Run, on the thread
        ' that runs the form.
        Dim was As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Harness.Run(Sub()
                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
                        Harness.Click(SubMain.MainForm, "mnuRentals_CreateCategory")
                        Dim form As frmRental_Categories_Create = Harness.OpenForm(Of frmRental_Categories_Create)()
                        form.tbxName.Text = "Create Cat " & culture
                        form.tbxDesc.Text = "New releases"
                        form.tbxRentalCost.Text = cost
                        form.tbxLateFee.Text = fee
                        ' Today plus 10 hours and plus 17.5 hours give the times 10:00 and 17:30,
                        ' read back with strftime.
                        form.dtpLateTime.Value = Today.AddHours(10)
                        form.dtpCutOffTime.Value = Today.AddHours(17.5)
                        ' Answers No to the contract-plans question the save asks, then sets Yes
                        ' again for later dialogs.
                        Harness.Answer = DialogResult.No ' not now to "add this category to your contract plans"
                        Harness.Click(form, "cmdSave")
                        Harness.Answer = DialogResult.Yes
                        form.Dispose()
                        Threading.Thread.CurrentThread.CurrentCulture = was
                    End Sub)
        ' No dialog starting with "Error:" under either culture.
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
        Assert.Equal("10:00 17:30", Sql("SELECT strftime('%H:%M', LATE_TIME) || ' ' || strftime('%H:%M', RETURN_CUTOFF_TIME) FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = ? AND RENTL_COST = 3.5 AND LATE_FEE = 1.25 AND CATEGORY_DESC = 'New releases'", "Create Cat " & culture))
    End Sub

    <Fact>
    Public Sub EditAndDeleteCategories()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Sql("INSERT INTO VJ_RENTAL_CATEGORIES (RENTL_CATEGORY, RENTL_COST, LATE_FEE, LATE_TIME, RETURN_CUTOFF_TIME, CATEGORY_DESC) VALUES ('Edit Cat', 2, 1, '12:00', '18:00', 'x'), ('Gone Cat', 2, 1, '12:00', '18:00', 'y'), ('Used Cat', 2, 1, '12:00', '18:00', 'z')")
        ' A title in 'Used Cat', so deleting that category is refused.
        Sql("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID) SELECT 'Used Cat Title', CATEGORY_ID FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = 'Used Cat'")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ViewEditCategory")
                        Dim form As frmRental_Categories_ViewEdit = Harness.OpenForm(Of frmRental_Categories_ViewEdit)()
                        ' Selects the row whose second column matches the name and deselects every
                        ' other, so each action works on one category.
                        Dim pick = Sub(name As String)
                                       For Each item As ListViewItem In form.lstviewRentalCategories.Items
                                           item.Selected = (item.SubItems(1).Text = name)
                                       Next
                                   End Sub
                        pick("Edit Cat")
                        form.tbxName.Text = "Edited Cat"
                        form.tbxRentalCost.Text = "4.5"
                        form.dtpLateTime.Value = Today.AddHours(9)
                        ' The name, cost and late time change in one save; LATE_TIME is read back
                        ' as '09:00'.
                        Harness.Click(form, "cmdSave")
                        pick("Used Cat")
                        Harness.Click(form, "cmdDelete")
                        pick("Gone Cat")
                        Harness.Click(form, "cmdDelete")
                        form.Dispose()
                    End Sub)
        ' Two dialogs, the first being the refusal for 'Used Cat'.
        Assert.Equal(2, Harness.Dialogs.Count)
        Assert.StartsWith("You cannot delete this category.", Harness.Dialogs(0))
        Assert.Equal(4.5, CDbl(Sql("SELECT RENTL_COST FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = 'Edited Cat' AND LATE_TIME = '09:00'")))
        Assert.Equal(0L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = 'Gone Cat'")))
        ' 'Used Cat' stays while 'Gone Cat' is gone.
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = 'Used Cat'")))
    End Sub

    <Fact>
    Public Sub MoveTitlesBetweenCategories()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' A target category with no late fee set.
        Sql("INSERT INTO VJ_RENTAL_CATEGORIES (RENTL_CATEGORY, RENTL_COST, LATE_TIME, RETURN_CUTOFF_TIME, CATEGORY_DESC) VALUES ('Move To Cat', 1, '12:00', '18:00', 'm')")
        Dim target As Long = CLng(Sql("SELECT CATEGORY_ID FROM VJ_RENTAL_CATEGORIES WHERE RENTL_CATEGORY = 'Move To Cat'"))
        Dim rentlId As Integer = NewTitle("Move Title")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_MoveRentalsBetweenCategories")
                        Dim form As frmRentals_ChangeCategories = Harness.OpenForm(Of frmRentals_ChangeCategories)()
                        ' Category 1 lists the seeded title; only that title's row is checked
                        ' before the move.
                        form.cmbItemCategory.SelectedValue = 1L
                        form.lstviewRentalItems.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "Move Title").Checked = True
                        form.cmdNewCategory.SelectedValue = target
                        Harness.Click(form, "cmdSave")
                        ' A moved title leaves the source category's list straight away.
                        Assert.DoesNotContain(form.lstviewRentalItems.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "Move Title")
                        form.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        Assert.Equal(target, CLng(Sql("SELECT CATEGORY_ID FROM VJ_RENTAL_ITEM_HEADER WHERE RENTL_ID = ?", rentlId)))
    End Sub

    <Fact>
    Public Sub TransferACopyToSaleStockAndViewTransferredCopies()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewTitle("Transfer Title", "TRF1")
        ' The copy's ITEM_ID, used to check that the product row links back to it.
        Dim itemId As Long = CLng(Sql("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'TRF1'"))
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_TransferToStock")
                        Dim form As frmRentals_TransferToStock = Harness.OpenForm(Of frmRentals_TransferToStock)()
                        form.tbxTagNo.Text = "TRF1"
                        ' Finding the tag fills in the title and the cover picture from the copy.
                        Harness.Click(form, "cmdFindnAdd")
                        Assert.Equal("Transfer Title", form.tbxTitle.Text)
                        Assert.NotNull(form.picCover.Image)
                        form.tbxNewRef.Text = "PRD-TRF1"
                        form.tbxSellPrice.Text = "6.5"
                        Harness.Click(form, "cmdTransfer")
                        ' A successful transfer closes the form.
                        Assert.True(form.IsDisposed)
                        Harness.OpenForm(Of frmRentals_TransferToStock)().Dispose()
                        Harness.Click(SubMain.MainForm, "mnuRentals_Transfers_ViewAll")
                        Dim list As frmRentals_TransferredList = Harness.OpenForm(Of frmRentals_TransferredList)()
                        Dim row As ListViewItem = list.lstviewProducts.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = "PRD-TRF1")
                        ' The transferred list shows the title and 'In-Active' on the row with the
                        ' new product ref.
                        Assert.Equal({"Transfer Title", "In-Active"}, {row.SubItems(1).Text, row.SubItems(6).Text})
                        list.Dispose()
                    End Sub)
        ' Two dialogs, the second being the transfer confirmation.
        Assert.Equal(2, Harness.Dialogs.Count)
        Assert.StartsWith("Rental item transferred successfully!", Harness.Dialogs(1))
        ' The product takes the new ref, the title as its name, the sell price 6.5, the copy's
        ' ITEM_ID and a stock of 1.
        Assert.Equal(6.5, CDbl(Sql("SELECT SELLING_PRICE FROM VJ_PRODUCTS WHERE PROD_REF = 'PRD-TRF1' AND PROD_NAME = 'Transfer Title' AND ITEM_ID = ? AND CURRENT_STOCK = 1", itemId)))
    End Sub

    <Fact>
    Public Sub ComingSoonTitleIsAdded()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ComingSoon_Add")
                        Dim form As frmRentals_ComingSoon_Add = Harness.OpenForm(Of frmRentals_ComingSoon_Add)()
                        form.tbxTitle.Text = "Soon Title 1"
                        ' The release date is picked on the calendar and stored as '2027-03-05'.
                        form.mntCalReleaseDate.SetDate(New Date(2027, 3, 5))
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
        Assert.Equal({"Soon Title 1 has been saved!"}, Harness.Dialogs)
        ' With no genre or category chosen, the title is saved with genre 'Drama' and category 1.
        Assert.Equal("Drama", Sql("SELECT GENRE FROM VJ_RENTAL_COMMING_SOON WHERE TITLE = 'Soon Title 1' AND CATEGORY_ID = 1 AND RELEASE_DTE = '2027-03-05'"))
    End Sub

    ''' <summary>A coming-soon title in category 1 released on 5 March 2027, and the coming-soon list opened from the menu with it selected.</summary>
    Private Shared Function OpenComingSoon(ByVal title As String) As frmRentals_ComingSoon_List
        ' Stored with a midnight time; the list must still show the date as "05 March 2027".
        Sql("INSERT INTO VJ_RENTAL_COMMING_SOON (TITLE, CATEGORY_ID, GENRE, RELEASE_DTE) VALUES (?, 1, 'Drama', '2027-03-05 00:00:00')", title)
        Dim form As frmRentals_ComingSoon_List = Nothing
        ' Runs its own Harness.Run and returns the list left open with the row selected, so the
        ' caller's next Run works on it.
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_ComingSoon_ViewEdit")
                        form = Harness.OpenForm(Of frmRentals_ComingSoon_List)()
                        Dim row As ListViewItem = form.lstviewRentals.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = title)
                        Assert.Equal("05 March 2027", row.SubItems(3).Text)
                        row.Selected = True
                    End Sub)
        Return form
    End Function

    <Fact>
    Public Sub ComingSoonListEditsAndDeletesTitles()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim list As frmRentals_ComingSoon_List = OpenComingSoon("Soon Edit")
        ' Cleared after OpenComingSoon, so only the edit and delete dialogs are counted.
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(list, "cmdEdit")
                        Dim edit As frmRentals_ComingSoon_ViewEdit = Harness.OpenForm(Of frmRentals_ComingSoon_ViewEdit)()
                        ' The editor opens on the stored release date.
                        Assert.Equal(New Date(2027, 3, 5), edit.mntCalReleaseDate.SelectionStart)
                        edit.tbxTitle.Text = "Soon Edited"
                        Harness.Click(edit, "cmdSave")
                        edit.Dispose()
                        ' Refresh reloads the list so the renamed row can be found and selected
                        ' for deletion.
                        Harness.Click(list, "cmdRefresh")
                        list.lstviewRentals.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "Soon Edited").Selected = True
                        Harness.Click(list, "cmdDelete")
                        Assert.DoesNotContain(list.lstviewRentals.Items.Cast(Of ListViewItem), Function(i) i.Text = "Soon Edited")
                        list.Dispose()
                    End Sub)
        Assert.Equal(2, Harness.Dialogs.Count)
        ' The LIKE pattern covers both the old and the new title, so neither remains.
        Assert.Equal(0L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_COMMING_SOON WHERE TITLE LIKE 'Soon Edit%'")))
    End Sub

    <Fact>
    Public Sub RentalItemIsCreatedFromAComingSoonTitle()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim list As frmRentals_ComingSoon_List = OpenComingSoon("Soon Arrived")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(list, "cmdCreateRental")
                        Dim add As frmRentals_Add_Item = Harness.OpenForm(Of frmRentals_Add_Item)()
                        Assert.Equal("Soon Arrived", add.tbxTitle.Text)
                        ' The add form opened from the list is a child of the main form.
                        Assert.Same(SubMain.MainForm, add.MdiParent)
                        add.cmbType.SelectedIndex = 0
                        add.tbxCostPrice.Text = "9"
                        add.tbxTagNo.Text = "SOON1"
                        Harness.Click(add, "cmdAdd")
                        Harness.Click(add, "cmdSave")
                        add.Dispose()
                        list.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
        ' The copy is saved with TOTAL_INCOME 0 though no income was typed.
        Assert.Equal("Soon Arrived", Sql("SELECT TITLE FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = 'SOON1' AND ITEM_COST = 9 AND TOTAL_INCOME = 0"))
        ' Creating the rental removes the title from the coming-soon table.
        Assert.Equal(0L, CLng(Sql("SELECT COUNT(*) FROM VJ_RENTAL_COMMING_SOON WHERE TITLE = 'Soon Arrived'")))
    End Sub

    <Fact>
    Public Sub AutoMapFindsTrailersAndCoversByTitle()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim rentlId As Integer = NewTitle("Mapped Title")
        Dim root As String = CStr(SubMain.GetConSet(1))
        ' The scan finds a trailer and a cover named after the title in the media folder's
        ' Trailers and Photos/Covers folders.
        IO.File.WriteAllText(root & "/Trailers/Mapped Title.avi", "")
        Using bmp As New Bitmap(2, 2)
            bmp.Save(root & "/Photos/Covers/Mapped Title.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_AutoMapTrailersnCovers")
                        Dim form As frmRentals_AutoMapTnC = Harness.OpenForm(Of frmRentals_AutoMapTnC)()
                        Harness.Click(form, "cmdScan")
                        For Each found As ListView In {form.lstViewTrailers, form.lstviewCovers}
                            ' Each of the two result lists must hold exactly one row for the
                            ' title.
                            Assert.Single(found.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "Mapped Title")
                        Next
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
        Assert.Equal({"Your trailers and covers have been mapped successfully!"}, Harness.Dialogs)
        ' The cover is mapped relative to the media folder, and TRAILER_PATH must point at a file
        ' that exists.
        Assert.Equal("\Photos\Covers\Mapped Title.jpg", Sql("SELECT COVER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE RENTL_ID = ?", rentlId))
        Assert.True(IO.File.Exists(CStr(Sql("SELECT TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE RENTL_ID = ?", rentlId))))
    End Sub

    <Fact>
    Public Sub TrailersArePlayedFromAPlaylist()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim trailers() As String = {IO.Path.Combine(IO.Path.GetTempPath, "play-one.avi"), IO.Path.Combine(IO.Path.GetTempPath, "play-two.avi")}
        For Each t As String In trailers
            IO.File.WriteAllText(t, "")
        Next
        NewTitle("Play One")
        NewTitle("Play Two")
        ' Gives each title its own temp trailer.
        Sql("UPDATE VJ_RENTAL_ITEM_HEADER SET TRAILER_PATH = CASE TITLE WHEN 'Play One' THEN ? ELSE ? END WHERE TITLE LIKE 'Play %'", trailers(0), trailers(1))
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuRentals_PlayTrailers")
                        Dim form As frmTrailerFinder = Harness.OpenForm(Of frmTrailerFinder)()
                        ' The search text "Play " must find exactly the two seeded titles.
                        form.tbxSearchValue.Text = "Play "
                        Harness.Click(form, "cmdFind")
                        Assert.Equal(2, form.lstviewTrailersFound.Items.Count)
                        For Each item As ListViewItem In form.lstviewTrailersFound.Items
                            item.Selected = True
                        Next
                        ' Double-clicking with both found rows selected adds both to the playlist.
                        Harness.Click(form, "lstviewTrailersFound", "DoubleClick")
                        Assert.Equal(2, form.lstviewPlaylist.Items.Count)
                        form.lstviewPlaylist.Items(0).Selected = True
                        ' Double-clicking the first playlist row plays its trailer, and cmdPlay is
                        ' disabled while it plays.
                        Harness.Click(form, "lstviewPlaylist", "DoubleClick")
                        Assert.Equal(trailers(0), form.Player.URL)
                        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.Player.playState)
                        Assert.False(form.cmdPlay.Enabled)
                        ' Next moves to the second trailer, and the second row's ImageIndex
                        ' becomes 3.
                        Harness.Click(form, "cmdNext")
                        Assert.Equal(trailers(1), form.Player.URL)
                        Assert.Equal(3, form.lstviewPlaylist.Items(1).ImageIndex)
                        ' Pause leaves the player in the paused state.
                        Harness.Click(form, "cmdPause")
                        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, form.Player.playState)
                        form.Dispose()
                    End Sub)
        Assert.Empty(Harness.Dialogs)
    End Sub
End Class
