''' <summary>
''' Drives the tools around the main window through the harness: spreadsheet imports, the label
''' maker's previews, the error log and viewer, the View, dock, arrange and assistant menus, the
''' About box, and a pass that opens every form. Import copies a workbook over the template file the
''' import window reads, presses the chosen import button, and returns the progress line and error
''' report. Each import test imports twice, expecting the second run to be refused as a whole with
''' no rows added. The last test collects every form that fails to open, instead of stopping at the
''' first failure.
''' </summary>
<Collection("Program")>
Public Class ToolsTests

    ''' <summary>Fills a template with a workbook of Workbooks/, imports it from File > Import and returns the progress line and report.</summary>
    Private Shared Function Import(ByVal button As String, ByVal workbook As String, Optional ByVal template As String = Nothing) As String()
        Dim seen() As String = Nothing
        ' The workbook two folders above the program is copied, overwriting any earlier copy, to
        ' the template name in Database\Templates under connection setting 1. The template
        ' parameter lets one workbook be imported under another's name, such as a format 1 sheet
        ' fed to the format 2 import.
        IO.File.Copy(IO.Path.Combine(Application.StartupPath, "..", "..", "Workbooks", workbook),
                     IO.Path.Combine(CStr(SubMain.GetConSet(1)), "Database", "Templates", If(template, workbook)), True)
        Through(SubMain.MainForm, "mnuImportData", Sub(menu) Harness.Click(menu, button),
                Sub(window)
                    Harness.Click(window, "cmdImport")
                    ' Element 0 is the progress label and element 1 is the report box, read by
                    ' control name through Harness.Part.
                    seen = {CType(Harness.Part(window, "lblProgress"), Control).Text, CType(Harness.Part(window, "tbxErrors"), Control).Text}
                End Sub)
        Return seen
    End Function

    <Fact>
    Public Sub ImportCustomersAddsTheRowsAndRefusesThemTwice()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Assert.Equal({"Import Completed successfully!", "The data format is valid!"}, Import("cmdCust_Import", "CUSTOMERS.xls"))
        Assert.Equal("7001015009081", Scalar("SELECT CUST_ID_NO FROM VJ_CUSTOMERS WHERE CUST_NAME = ? AND CUST_SURNAME = ?", "Ingrid", "Importova"))
        Assert.True(CBool(Scalar("SELECT ACC_STATUS FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", "Importova")))
        ' "Importov" is a separate row from "Importova" because the surnames are compared exactly;
        ' it carries a 12.5 balance and an inactive account.
        Assert.Equal(12.5, CDbl(Scalar("SELECT ACC_BAL FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", "Importov")))
        Assert.False(CBool(Scalar("SELECT ACC_STATUS FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", "Importov")))
        ' Importing the same sheet again is refused as a whole: the report names sheet row 1 as a
        ' duplicate, and the count below stays 1.
        Dim again() As String = Import("cmdCust_Import", "CUSTOMERS.xls")
        Assert.Equal("Cannot Import!", again(0))
        Assert.Contains("1>First Name: Ingrid Importova - This customer already exists", again(1))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", "Importova")))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub ImportRentalsFormat1AddsEachCopyAndRefusesTakenTags()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Assert.Equal({"Import Completed successfully!", "The data format is valid!"}, Import("cmdRentalsF1_Import", "RENTAL_ITEMS_FORMAT_1.xls"))
        Dim id As Object = Scalar("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ? AND DIRECTOR = ?", "Imported Odyssey", "Ida Director")
        Assert.Equal(40.0, CDbl(Scalar("SELECT ITEM_COST FROM VJ_RENTAL_ITEMS WHERE RENTL_ID = ? AND ITEM_REF = ? AND ITEM_TYPE = ?", id, "IMP-102", "VHS")))
        ' Both copies hang off the one header row, so RENTL_ID identifies the title.
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE RENTL_ID = ?", id)))
        Dim again() As String = Import("cmdRentalsF1_Import", "RENTAL_ITEMS_FORMAT_1.xls")
        Assert.Equal("Cannot Import!", again(0))
        Assert.Contains("1>Title: Imported Odyssey - Tag number (IMP-101) is already in use.", again(1))
        ' A sheet that repeats one tag is refused even though the tag is not yet in use, and it
        ' gets its own message.
        Dim twice() As String = Import("cmdRentalsF1_Import", "RENTAL_ITEMS_FORMAT_1_TAG_TWICE.xls", "RENTAL_ITEMS_FORMAT_1.xls")
        Assert.Equal("Cannot Import!", twice(0))
        Assert.Contains("1>Title: Imported Twins - Tag number (IMP-301) appears more than once in the sheet.", twice(1))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub ImportRentalsFormat2AddsOneTitleOncePerRowAndRefusesFormat1RowsAndTakenTags()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' A format 1 sheet read as format 2 is refused because the column format 2 reads as cost
        ' price does not hold a number.
        Dim wrong() As String = Import("cmdRentalsF2_Import", "RENTAL_ITEMS_FORMAT_1.xls", "RENTAL_ITEMS_FORMAT_2.xls")
        Assert.Equal("Cannot Import!", wrong(0))
        Assert.Contains("1>Title: Imported Odyssey - The cost price is not a valid number.", wrong(1))
        Assert.Equal({"Import Completed successfully!", "The data format is valid!"}, Import("cmdRentalsF2_Import", "RENTAL_ITEMS_FORMAT_2.xls"))
        Dim id As Object = Scalar("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", "Imported Voyage")
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", "Imported Voyage")))
        ' Rows of one title in format 2 make a single header with one copy per row; the tags are
        ' sorted before joining, so the text is stable.
        Assert.Equal("IMP-201,IMP-202", Scalar("SELECT group_concat(ITEM_REF) FROM (SELECT ITEM_REF FROM VJ_RENTAL_ITEMS WHERE RENTL_ID = ? ORDER BY ITEM_REF)", id))
        Dim again() As String = Import("cmdRentalsF2_Import", "RENTAL_ITEMS_FORMAT_2.xls")
        Assert.Equal("Cannot Import!", again(0))
        Assert.Contains("1>Title: Imported Voyage - Tag number (IMP-201) is already in use.", again(1))
        ' The refused import added no second copy of the tag.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?", "IMP-201")))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub LabelMakerPreviewsCopiesAndProductsInBothFormats()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        SaveStoreDetails()
        Scalar("INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID, GENRE) VALUES (?, 1, 'Drama')", "Label Film")
        Dim id As Object = Scalar("SELECT RENTL_ID FROM VJ_RENTAL_ITEM_HEADER WHERE TITLE = ?", "Label Film")
        For Each tag As String In {"LBL-1", "LBL-2", "LBL-3", "LBL-4"}
            Scalar("INSERT INTO VJ_RENTAL_ITEMS (RENTL_ID, TITLE, ITEM_REF, ITEM_TYPE, ITEM_RENTL_STATUS) VALUES (?, 'Label Film', ?, 'DVD', 'IN')", id, tag)
        Next
        Scalar("INSERT INTO VJ_PRODUCTS (PROD_REF, PROD_NAME, PROD_TYPE) VALUES ('LBLP-1', 'Label Popcorn', 'Snacks')")
        Harness.Dialogs.Clear()
        Dim maker As frmBarcodePrinter = Nothing
        Dim refs As Func(Of String()) = Function() maker.lstviewRentals.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(1).Text).ToArray
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_LabelMaker")
                        maker = Harness.OpenForm(Of frmBarcodePrinter)()
                        ' The same tag is entered twice: the second entry is refused with the
                        ' "already added" dialog, so the list holds LBL-2 once, then the product.
                        For Each tag As String In {"LBL-2", "LBL-2"}
                            maker.tbxTagNo.Text = tag
                            Harness.Click(maker, "cmdFindnAdd")
                        Next
                        maker.tbxProdRef.Text = "LBLP-1"
                        Harness.Click(maker, "cmdFindnAddProduct")
                        Assert.Equal({"LBL-2", "LBLP-1"}, refs())
                        Harness.Click(maker, "cmdLoadItems_CreatedToday")
                        ' Assert.Subset takes the superset first, so all four copies must be
                        ' listed after loading today's items; other items created today may also
                        ' appear.
                        Assert.Subset(New HashSet(Of String)(refs()), New HashSet(Of String)({"LBL-1", "LBL-2", "LBL-3", "LBL-4"}))
                    End Sub)
        For Each format As String In {"rdoFormat1", "rdoFormat2"}
            Harness.Run(Sub() CType(Harness.Part(maker, format), RadioButton).Checked = True)
            ' Substring(3) drops "rdo", so each format's preview must show printDoc_Format1 or
            ' printDoc_Format2. Ink is checked in a 60 x 30 area at (70, 100) for format 1 and a
            ' 200 x 8 strip at (50, 115) for format 2.
            Through(maker, "cmdPrintPreview", Sub(window)
                                                  Dim preview As frmPrintPreview = window
                                                  Assert.Same(CType(Harness.Part(maker, "printDoc_" & format.Substring(3)), Object), preview.PrintPreviewControl1.Document)
                                                  AssertPreviewInks(preview.PrintPreviewControl1.Document, If(format = "rdoFormat1", New Rectangle(70, 100, 60, 30), New Rectangle(50, 115, 200, 8)))
                                              End Sub)
        Next
        Harness.Run(Sub() maker.Dispose())
        ' Except removes every NoPrinter text and, being a set operation, also merges repeated
        ' texts, so only the duplicate-tag dialog is expected.
        Assert.Equal({"This item is already added!"}, Harness.Dialogs.Except({NoPrinter}))
    End Sub

    <Fact>
    Public Sub AnErrorSavedToTheLogShowsInTheErrorViewer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' Opening the calculator brings up the application error form. The test fills its comment,
        ' saves it to the log, and later looks for it in the viewer.
        Chain(SubMain.MainForm, "cmdWinCalc", True, {Sub(dialog)
                                                         Dim errorForm As frmApplicationError = dialog
                                                         Assert.Equal("Opening Calculator", errorForm.tbxOperation.Text)
                                                         errorForm.tbxComment.Text = "Wanted the calculator"
                                                         Harness.Click(errorForm, "cmdSaveToFile")
                                                     End Sub})
        Assert.Equal({"Error Log Saved Successfully!"}, Harness.Dialogs)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_ErrorViewer")
                        Dim viewer As frmApplicationError_Viewer = Harness.OpenForm(Of frmApplicationError_Viewer)()
                        Dim logs As New List(Of String)
                        ' Each log row is selected and double-clicked to load its text. The check
                        ' passes if any log holds both lines, since earlier runs may have left
                        ' other logs.
                        For Each item As ListViewItem In viewer.lstViewErrors.Items
                            item.Selected = True
                            Harness.Click(viewer, "lstViewErrors", "DoubleClick")
                            logs.Add(viewer.tbxErrorLog.Text)
                        Next
                        viewer.Dispose()
                        Assert.Contains(logs, Function(log) log.Contains("Operation: Opening Calculator") AndAlso log.Contains("Comment: Wanted the calculator"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenuHidesAndShowsTheBarsAndTheUserPhoto()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim main As frmMain = SubMain.MainForm
                        For Each part As KeyValuePair(Of String, Control) In {New KeyValuePair(Of String, Control)("mnuView_TopToolBar", main.tblTransaction),
                                                                                 New KeyValuePair(Of String, Control)("mnuView_SideBar", main.cmdbarSideBar),
                                                                                 New KeyValuePair(Of String, Control)("mnuView_StatusBar", main.statusbar),
                                                                                 New KeyValuePair(Of String, Control)("mnuView_ShowLoggedOnUser", main.pnlSysUser)}
                            Harness.Click(main, part.Key)
                            Assert.False(part.Value.Visible, part.Key)
                            ' Hiding the user photo also writes ShowUserPhoto as FALSE to the
                            ' config, and showing it again writes TRUE, as checked after the loop.
                            If part.Value Is main.pnlSysUser Then Assert.Equal("FALSE", Setting("Video_Junky.config", "ShowUserPhoto"))
                            Harness.Click(main, part.Key)
                            Assert.True(part.Value.Visible, part.Key)
                        Next
                        Assert.Equal("TRUE", Setting("Video_Junky.config", "ShowUserPhoto"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SideBarDocksFromItsMenu()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim bar As Control = SubMain.MainForm.cmdbarSideBar
                        For Each place As DockStyle In {DockStyle.Top, DockStyle.Right, DockStyle.Bottom, DockStyle.Left}
                            ' The side bar's context menu holds items named "Dock " plus each
                            ' DockStyle name; Single fails if one is missing or repeated.
                            bar.ContextMenu.MenuItems.Cast(Of MenuItem).Single(Function(item) item.Text = "Dock " & place.ToString).PerformClick()
                            Assert.Equal(place, bar.Dock)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub WindowsCascadeAndTile()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim main As frmMain = SubMain.MainForm
                        Harness.Click(main, "mnuTools_LabelMaker")
                        Harness.Click(main, "mnuTools_ErrorViewer")
                        Dim first As Form = Harness.OpenForm(Of frmBarcodePrinter)(), second As Form = Harness.OpenForm(Of frmApplicationError_Viewer)()
                        ' Tile puts the two windows side by side at the same top, and Cascade then
                        ' gives them different tops.
                        Harness.Click(main, "mnuArrange_Tile")
                        Assert.Equal(first.Top, second.Top)
                        Assert.NotEqual(first.Left, second.Left)
                        Harness.Click(main, "mnuArrange_Cascade")
                        Assert.NotEqual(first.Top, second.Top)
                        first.Dispose()
                        second.Dispose()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AssistantHidesShowsAndOpensItsOptions()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Dim main As frmMain = SubMain.MainForm
                        ' The same menu item toggles the assistant and changes its text to
                        ' "Unhide" while the assistant is hidden.
                        Harness.Click(main, "mnuAppAssistant_Hide")
                        Assert.False(SubMain.agentCharacter.Visible)
                        Assert.Equal("Unhide", main.mnuAppAssistant_Hide.Text)
                        Harness.Click(main, "mnuAppAssistant_Hide")
                        Assert.True(SubMain.agentCharacter.Visible)
                        Harness.Click(main, "mnuAppAssistant_Options")
                        Assert.True(SubMain.agentController.PropertySheet.Visible)
                        SubMain.agentController.PropertySheet.Dispose()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Through(SubMain.MainForm, "mnuHelp_About", Sub(about) Assert.StartsWith("Version ", CType(about, frmAbout).lblVersion.Text))
    End Sub

    ''' <summary>Each form of the program is made and shown without a resource error.</summary>
    <Fact>
    Public Sub EveryFormOpensWithItsResources()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim skip As New Dictionary(Of Type, String) From {
            {GetType(frmMain), "made and shown by Harness.Start"},
            {GetType(frmSplash), "made and shown by Harness.Start; its Load starts the program again"},
            {GetType(frmSMS_ReceivcedSMSs), "its Load reads the modem on a thread that opens error dialogs from there"}}
        Dim failures As New List(Of String)
        ' Closes any extra window that a form opens while loading. Message boxes and the error
        ' form are left alone (False), so they take their usual path.
        Harness.OnDialog = Function(dialog)
                               If dialog.GetType.Name = "MessageBoxForm" OrElse TypeOf dialog Is frmApplicationError Then Return False
                               dialog.Close()
                               Return True
                           End Function
        Try
            ' Every concrete Form subclass in the program's assembly, in name order so that runs
            ' report failures in the same order.
            For Each formType As Type In GetType(frmMain).Assembly.GetTypes.Where(Function(t) t.IsSubclassOf(GetType(Form)) AndAlso Not t.IsAbstract).OrderBy(Function(t) t.Name)
                If skip.ContainsKey(formType) Then Continue For
                Harness.Run(Sub()
                                Try
                                    Dim window As Form = CType(Activator.CreateInstance(formType), Form)
                                    window.Show()
                                    window.Dispose()
                                Catch ex As Exception
                                    ' GetBaseException unwraps the exception that
                                    ' Activator.CreateInstance wraps around a constructor failure,
                                    ' so the report shows the real cause.
                                    failures.Add(formType.Name & ": " & ex.GetBaseException.GetType.Name & " " & ex.GetBaseException.Message)
                                End Try
                            End Sub)
            Next
        Finally
            Harness.OnDialog = Nothing
        End Try
        Assert.Empty(failures)
    End Sub
End Class
