''' <summary>
''' Steps through the program's modal windows: clicks a menu item or button, runs one step on each
''' modal window as it shows (in order) and closes it; message boxes and error dialogs are left to the
''' harness. Also the settings, store details and print preview that several tests look at.
''' </summary>
Public Module DialogChain
    ''' <summary>
    ''' Passes the steps on to Chain with errors False, so the program's error dialogs stay with the
    ''' harness. The harness records them in Dialogs and closes them, and they never use up a step.
    ''' </summary>
    Public Sub Through(ByVal owner As Object, ByVal name As String, ByVal ParamArray steps() As Action(Of Form))
        Chain(owner, name, False, steps)
    End Sub

    ''' <summary>As Through; with errors True the program's error dialogs are steps too.</summary>
    Public Sub Chain(ByVal owner As Object, ByVal name As String, ByVal errors As Boolean, ByVal steps() As Action(Of Form))
        ' seen keeps each modal window in the order it was first offered, and its position picks
        ' the step. failure keeps a step's exception because steps run later from BeginInvoke and
        ' cannot throw into Harness.Run.
        Dim seen As New List(Of Form), failure As Exception = Nothing
        ' The harness timer offers every visible modal form to OnDialog about every 100 ms.
        ' Returning True tells the harness to leave that form alone, and returning False lets it
        ' record and answer the form itself.
        Harness.OnDialog = Function(dialog As Form)
                               ' Message boxes always go back to the harness. Error dialogs go
                               ' back to it only when errors is False, and otherwise they count as
                               ' windows that take a step.
                               If dialog.GetType.Name = "MessageBoxForm" OrElse (TypeOf dialog Is frmApplicationError And Not errors) Then Return False
                               ' The timer keeps offering a window while its queued step is
                               ' pending or the window is still shown. Skipping windows already
                               ' seen keeps the rule of exactly one step per window.
                               If seen.Contains(dialog) Then Return True
                               seen.Add(dialog)
                               ' Window n gets steps(n - 1). With two steps, a third window gets a
                               ' step that throws "Unexpected window" plus its title, and that
                               ' exception ends up in failure.
                               Dim act As Action(Of Form) = If(seen.Count <= steps.Length, steps(seen.Count - 1), Sub(f) Throw New Exception("Unexpected window " & f.Text))
                               ' Queues the step on the UI thread, so it runs after the timer tick
                               ' and its loop over open forms have finished rather than inside
                               ' them.
                               dialog.BeginInvoke(New MethodInvoker(Sub()
                                                                        Try
                                                                            act(dialog)
                                                                        Catch ex As Exception
                                                                            ' Only the first exception is kept; any later one is
                                                                            ' dropped.
                                                                            If failure Is Nothing Then failure = ex
                                                                        End Try
                                                                        ' Closes the window unless the step already closed
                                                                        ' or disposed it. This ends the window's modal loop,
                                                                        ' so the code that opened it can carry on.
                                                                        If Not dialog.IsDisposed AndAlso dialog.Visible Then dialog.Close()
                                                                    End Sub))
                               Return True
                           End Function
        ' Harness.Run blocks until the click returns. The click returns only after every modal
        ' window it opened, and every window those opened, has been closed by its step.
        Try
            Harness.Run(Sub() Harness.Click(owner, name))
        Finally
            ' Clearing OnDialog even on failure hands later dialogs back to the harness's default
            ' answering.
            Harness.OnDialog = Nothing
        End Try
        ' Rethrows a step's failure with the recorded dialog texts attached, as Harness.Run does
        ' for its own failures.
        If failure IsNot Nothing Then Throw New Exception(failure.Message & " (dialogs: " & String.Join(" | ", Harness.Dialogs) & ")", failure)
        ' Fewer windows than steps means the click did not open everything the test expected. For
        ' example, the message could read "1 of 2 windows opened".
        If seen.Count < steps.Length Then Throw New Exception(seen.Count & " of " & steps.Length & " windows opened (dialogs: " & String.Join(" | ", Harness.Dialogs) & ")")
    End Sub

    ''' <summary>Tools > Options, one of its buttons, then steps on the page it opens (and its own dialogs).</summary>
    Public Sub Options(ByVal button As String, ByVal ParamArray steps() As Action(Of Form))
        ' Puts a step for the Options window in front of the caller's steps. For example,
        ' Options("cmdTaxOptions", s) runs the steps {click cmdTaxOptions, s}: window 1 (Options)
        ' gets the click and window 2 (the page it opens) gets s.
        Through(SubMain.MainForm, "mnuTools_Options", New Action(Of Form)() {Sub(options) Harness.Click(options, button)}.Concat(steps).ToArray)
    End Sub

    ''' <summary>
    ''' Reads a key from a config file in the program's startup folder, using a new
    ''' clsConfigSettingClass for each call.
    ''' </summary>
    Public Function Setting(ByVal file As String, ByVal key As String) As String
        Return New clsConfigSettingClass With {.DocumentName = IO.Path.Combine(Application.StartupPath, file)}.MyGet(key)
    End Function

    ''' <summary>
    ''' Writes a key the same way. The tests call it in Finally blocks to put back what they
    ''' changed.
    ''' </summary>
    Public Sub PutSetting(ByVal file As String, ByVal key As String, ByVal value As String)
        Dim config As New clsConfigSettingClass With {.DocumentName = IO.Path.Combine(Application.StartupPath, file)}
        config.MyPut(key, value)
    End Sub

    ''' <summary>
    ''' Harness.Sql on the main connection: it returns the first column of the first row, or Nothing
    ''' when there is no row.
    ''' </summary>
    Public Function Scalar(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Return Sql(text, values)
    End Function

    ''' <summary>Saves the store's details through Tools > Options > Store information (a picked logo too).</summary>
    Public Sub SaveStoreDetails(Optional ByVal logo As String = "")
        ' info is captured by the page step so that the file-dialog step added below can reach the
        ' form's OpenFileDialog1.
        Dim info As frmOptions_StoreInfo = Nothing
        Dim steps As New List(Of Action(Of Form)) From {
            Sub(page)
                info = page
                info.tbxName.Text = "Reel Deal Videos"
                info.tbxAddress.Text = "1 Film Street"
                info.tbxContactPsn.Text = "Rita Reel"
                info.tbxCell.Text = "0825550000"
                info.tbxOffice.Text = "0215550000"
                info.tbxEMail.Text = "rita@reeldeal.example"
                ' The click opens the file dialog modally and blocks here. That dialog is the next
                ' window in the chain, and the step added below answers it, so the logo is loaded
                ' before the assertion runs.
                If logo <> "" Then Harness.Click(info, "cmdAddLogo")
                ' An image is expected only when a logo was picked; with logo "" the picture box
                ' must stay empty.
                Assert.Equal(logo <> "", info.picLogo.Image IsNot Nothing)
                Harness.Click(info, "cmdSave")
            End Sub}
        ' With a logo the chain is Options window, store page, file dialog (three windows);
        ' without one it is only the first two.
        If logo <> "" Then steps.Add(Sub(files) PickFile(info.OpenFileDialog1, logo))
        Options("cmdStoreInformation", steps.ToArray)
    End Sub

    ''' <summary>Types a file name into a file dialog (Mono's own window) and clicks its Open button.</summary>
    Public Sub PickFile(ByVal dialog As FileDialog, ByVal file As String)
        ' Reads FileDialog's private fields by name to reach the combo box and button of the
        ' dialog's own window.
        Dim part As Func(Of String, Object) = Function(name) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
        CType(part("fileNameComboBox"), ComboBox).Text = file
        ' Clicking Open with the typed name is how the dialog accepts the file.
        CType(part("openSaveButton"), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' The message of InvalidPrinterException when no printer is installed. Tests also strip it
    ''' from Dialogs when the program's own preview reports it.
    ''' </summary>
    Public Const NoPrinter As String = "No printers are installed."

    ''' <summary>
    ''' Checks that the first page of a document, as the print preview draws it, has ink in an area.
    ''' Without a printer the preview (Mono's, as Windows') only shows the NoPrinter message: then that is checked.
    ''' </summary>
    Public Sub AssertPreviewInks(ByVal document As Printing.PrintDocument, ByVal area As Rectangle)
        ' A PreviewPrintController draws pages to images instead of sending them to a printer.
        Dim preview As New Printing.PreviewPrintController
        document.PrintController = preview
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            ' Without printers, Print must throw with exactly the NoPrinter message, and the area
            ' is not checked.
            Assert.Equal(NoPrinter, Assert.Throws(Of Printing.InvalidPrinterException)(Sub() document.Print()).Message)
            Return
        End If
        document.Print()
        ' Copies the first page image into a Bitmap so GetPixel can be used. Using disposes the
        ' copy.
        Using page As New Bitmap(preview.GetPreviewPageInfo()(0).Image)
            ' Passes if any pixel in the area has brightness below 0.5. For (300, 500, 45, 30) it
            ' scans x from 300 to 344 and y from 500 to 529. On failure the area's text is the
            ' message.
            Assert.True(Enumerable.Range(area.Left, area.Width).Any(Function(x) Enumerable.Range(area.Top, area.Height).Any(Function(y) page.GetPixel(x, y).GetBrightness < 0.5)), area.ToString)
        End Using
    End Sub
End Module

''' <summary>
''' Joins the collection that shares one ProgramFixture. xUnit runs tests of one collection one at a
''' time, and the program is stopped after the last test.
''' </summary>
<Collection("Program")>
Public Class OptionsTests
    ''' <summary>
    ''' Look holds the appearance, backup and customer keys these tests read; Labels holds the label
    ''' and receipt keys.
    ''' </summary>
    Private Const Look As String = "Video_Junky.config", Labels As String = "Video_Junky_LabelSettings.config"

    <Fact>
    Public Sub AppearanceIsSavedAndTheNextFormTakesItUntilDefaultsAreRestored()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Cleared after log-in, so only dialogs shown by this test's own steps are asserted.
        Harness.Dialogs.Clear()
        Options("cmdAppearanceSet", Sub(page)
                                        Dim appearance As frmOptions_Appearance = page
                                        appearance.chbEnableCustomize.Checked = True
                                        appearance.cmbBlendDir.Text = "ForwardDiagonal"
                                        appearance.colourStart.CenterColor = Color.DarkRed
                                        appearance.colourFontColour.CenterColor = Color.Gold
                                        appearance.chbCustToolbar.Checked = True
                                        appearance.colourToolBarColour.CenterColor = Color.Teal
                                        appearance.cmbSearchBy.Text = "ID Number"
                                        appearance.chbPlayStartSound.Checked = True
                                        appearance.tbxStartupSound.Text = "/sounds/start.wav"
                                        Harness.Click(appearance, "cmdSave")
                                    End Sub)
        ' The appearance page writes these flags in upper case, "TRUE" and "FALSE", unlike the
        ' "True" other pages write.
        Assert.Equal("TRUE", Setting(Look, "EnableColourScheme"))
        Assert.Equal("/sounds/start.wav", Setting(Look, "StartupSong"))
        Harness.Run(Sub()
                        ' New Reservation opens frmFindCustomer without a modal loop, so it can be
                        ' found and checked within the same Run.
                        Harness.Click(SubMain.MainForm, "cmdbarNewReservation")
                        Dim search As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
                        Assert.Equal("ID Number", search.cmbSearchBy.Text)
                        Assert.Equal(Color.Teal, search.CommandBar1.BackColor)
                        Assert.Equal(Color.Gold, search.tbxSearchValue.ForeColor)
                        ' The blend's start colour is read from its private field mStart.
                        Assert.Equal(Color.DarkRed, Harness.Part(search.BlendPanel1.Blend, "mStart"))
                        ' Disposed so the window does not stay open for the tests that follow.
                        search.Dispose()
                    End Sub)
        Options("cmdAppearanceSet", Sub(page)
                                        ' Restoring defaults is followed by changing two fields by
                                        ' hand; the defaults are then checked through the two keys
                                        ' below.
                                        Harness.Click(page, "cmdRestoreSettings")
                                        CType(page, frmOptions_Appearance).cmbSearchBy.Text = "Surname"
                                        CType(page, frmOptions_Appearance).chbPlayStartSound.Checked = False
                                        Harness.Click(page, "cmdSave")
                                    End Sub)
        Assert.Equal("FALSE", Setting(Look, "EnableColourScheme"))
        Assert.Equal("Horizontal", Setting(Look, "BlendDir"))
        ' No message box or error dialog may appear anywhere in the round trip.
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub StoreDetailsAndLogoAreSaved()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' A 40 by 20 PNG in the temp folder serves as the logo file.
        Dim logo As String = IO.Path.Combine(IO.Path.GetTempPath, "vj-logo.png")
        Using picture As New Bitmap(40, 20)
            picture.Save(logo, Imaging.ImageFormat.Png)
        End Using
        SaveStoreDetails(logo)
        ' Saving leaves exactly one store row, and its LOGO column holds the picked path.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM VJ_STORE_INFO")))
        Assert.Equal(logo, Scalar("SELECT LOGO FROM VJ_STORE_INFO WHERE STORE_NAME = ? AND ADDRESS = ?", "Reel Deal Videos", "1 Film Street"))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub DatabaseOptionsTestConnectionsAndSaveTheBackupFolder()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' Key 6 is the backup folder. It is kept so the Finally block can put it back.
        Dim folder As String = CStr(SubMain.GetConSet(6)), other As String = IO.Path.Combine(IO.Path.GetTempPath, "vj-backups")
        Try
            Options("cmdDBOptions", Sub(page)
                                        Dim db As frmOptions_Database = page
                                        Assert.Equal(CStr(SubMain.GetConSet(10)), db.tbxMainDBFile.Text)
                                        ' The two successful tests and the failed one record three
                                        ' dialogs in this order, as asserted below. The failed
                                        ' test shows the harness's "Error: operation: detail"
                                        ' form.
                                        Harness.Click(db, "cmdTestMainDBConn")
                                        Harness.Click(db, "cmdTestSecDBConn")
                                        db.tbxSecDBPassword.Text = "not the password"
                                        Harness.Click(db, "cmdTestSecDBConn")
                                        ' The right password is typed back before Save, so the
                                        ' saved settings still open the database.
                                        db.tbxSecDBPassword.Text = CStr(SubMain.GetConSet(2))
                                        db.tbxBackupFolder.Text = other
                                        db.chbBackupOnExit.Checked = True
                                        Harness.Click(db, "cmdSave")
                                    End Sub)
            Assert.Equal(other, SubMain.GetConSet(6))
            Assert.Equal("True", Setting(Look, "BackupOnExit"))
            Assert.Equal(3, Harness.Dialogs.Count)
            Assert.Equal("Connection Successfull!", Harness.Dialogs(0))
            Assert.Equal("Connection Successfull!", Harness.Dialogs(1))
            Assert.StartsWith("Error: Test Security DB Conection", Harness.Dialogs(2))
        Finally
            ' Restores the folder and switches off backup on exit, whether or not the asserts
            ' passed.
            SubMain.SetConSet(6, folder)
            PutSetting(Look, "BackupOnExit", "False")
        End Try
    End Sub

    <Fact>
    Public Sub NetworkFolderWithoutTheDatabasesIsRefused()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' Applying a folder rewrites keys 10, 11 and 6, so they are kept for the Finally block;
        ' root is key 1.
        Dim root As String = CStr(SubMain.GetConSet(1)), keys() As Object = {SubMain.GetConSet(10), SubMain.GetConSet(11), SubMain.GetConSet(6)}
        Try
            Options("cmdNetworkSetup", Sub(page)
                                           Dim network As frmOptions_NetworkSetup = page
                                           Assert.Equal(root, network.tbxVJFolder.Text)
                                           ' The temp folder holds no database, so it is refused
                                           ' with the first message. Applying root afterwards is
                                           ' accepted and shows the restart message.
                                           network.tbxVJFolder.Text = IO.Path.GetTempPath
                                           Harness.Click(network, "cmdApplySettings")
                                           network.tbxVJFolder.Text = root
                                           Harness.Click(network, "cmdApplySettings")
                                       End Sub)
            Assert.Equal({"The folder selected does not contain the Video Junky database",
                          "Video Junky needs to be restared for these settings to work properly."}, Harness.Dialogs)
            ' Paths are derived from the folder: for root "C:\VJ", key 10 becomes
            ' "C:\VJ\Database\VideoJunky_Database.mdb" and key 6 becomes "C:\VJ\Backups".
            Assert.Equal(root & "\Database\VideoJunky_Database.mdb", SubMain.GetConSet(10))
            Assert.Equal(root & "\Backups", SubMain.GetConSet(6))
        Finally
            SubMain.SetConSet(10, CStr(keys(0)))
            SubMain.SetConSet(11, CStr(keys(1)))
            SubMain.SetConSet(6, CStr(keys(2)))
        End Try
    End Sub

    <Fact>
    Public Sub LabelLayoutIsSavedAndTheTestPageFollowsIt()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' layout is captured so the font-dialog step can read FontDialog1.
        Dim layout As frmOptions_BarcodeLabels = Nothing
        Try
            Options("cmdLabelSettings", Sub(page)
                                            layout = page
                                            layout.numF1L1_StartPos_x.Value = 300
                                            layout.numF1L1_StartPos_y.Value = 500
                                            Harness.Click(layout, "cmdSave")
                                            Harness.Click(layout, "cmdView")
                                            ' The label's start position (300, 500) is the
                                            ' top-left corner of the 45 by 30 area that must hold
                                            ' ink.
                                            AssertPreviewInks(layout.PrintPrev_Labels.Document, New Rectangle(300, 500, 45, 30))
                                            ' Enum ToString gives "Bold, Italic". The font step
                                            ' then checks that FontDialog1 opened with that style.
                                            layout.tbxF1Title_FontStyle.Text = (FontStyle.Bold Or FontStyle.Italic).ToString
                                            Harness.Click(layout, "cmdTitleFont")
                                        End Sub,
                    Sub(fonts) Assert.Equal(FontStyle.Bold Or FontStyle.Italic, layout.FontDialog1.Font.Style))
            Assert.Equal("300", Setting(Labels, "fmt1_lbl1StartPOS_x"))
            ' Only the no-printer message may have been recorded.
            Assert.Empty(Harness.Dialogs.Except({NoPrinter}))
        Finally
            ' Writes both start positions, whatever the outcome, so later runs start from the same
            ' layout.
            PutSetting(Labels, "fmt1_lbl1StartPOS_x", "70")
            PutSetting(Labels, "fmt1_lbl1StartPOS_y", "100")
        End Try
    End Sub

    <Fact>
    Public Sub ReceiptLayoutIsSavedAndTheTestReceiptShowsTheStore()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Store details are saved first so the test receipt has a store to show. Its dialogs are
        ' cleared straight after.
        SaveStoreDetails()
        Harness.Dialogs.Clear()
        Try
            Options("cmdReceiptOptions", Sub(page)
                                             Dim receipt As frmOptions_RentalReceipt = page
                                             receipt.numstartX.Value = 300
                                             receipt.numStartY.Value = 400
                                             receipt.chbUseDisclaimer.Checked = True
                                             receipt.tbxDisclaimer.Text = "Be kind, rewind."
                                             ' Choosing Print is saved as "PRINT" for
                                             ' Rpt_DefPrintSettings, which is checked below.
                                             receipt.rdoPrint.Checked = True
                                             Harness.Click(receipt, "cmdSave")
                                             Harness.Click(receipt, "cmdView")
                                             AssertPreviewInks(receipt.PrintPrev_Receipt.Document, New Rectangle(300, 400, 400, 30))
                                         End Sub)
            ' Apart from the no-printer message, only the save confirmation may appear.
            Assert.Equal({"Your settings where saved successfully!"}, Harness.Dialogs.Except({NoPrinter}))
            Assert.Equal("Be kind, rewind.", Setting(Labels, "Rpt_Disclaimer"))
            Assert.Equal("PRINT", Setting(Labels, "Rpt_DefPrintSettings"))
        Finally
            ' Writes back four receipt keys; for example, Rpt_DefPrintSettings returns to
            ' "PRINTPREVIEW".
            For Each pair As String() In {({"Rpt_StartX", "20"}), ({"Rpt_StartY", "20"}), ({"Rpt_ApplyDisclaimer", "False"}), ({"Rpt_DefPrintSettings", "PRINTPREVIEW"})}
                PutSetting(Labels, pair(0), pair(1))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub FingerprintSetupIsSavedFromTheStartPage()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' Fingerprint settings live in a config file of their own.
        Const File As String = "Video_Junky_FingerprintSettings.config"
        Dim start As frmOpenPage = Nothing
        Try
            Harness.Run(Sub()
                            ' The start page is shown as an MDI child, without a modal loop. Its
                            ' cmdConfigureStore button opens the Options window, which is the
                            ' first window in the chain.
                            start = New frmOpenPage With {.MdiParent = SubMain.MainForm}
                            start.Show()
                        End Sub)
            Through(start, "cmdConfigureStore", Sub(options) Harness.Click(options, "cmdFingerprint_Setup"),
                    Sub(page)
                        Dim finger As frmOptions_FingerprintSetup = page
                        ' The identification group must start disabled.
                        Assert.False(finger.grpIdentificationSettings.Enabled)
                        finger.chbUseFPIdentification.Checked = True
                        finger.tbxthreshhold.Value = 40
                        finger.colMinutiaeColor.CenterColor = Color.Navy
                        finger.chbShowSegments.Checked = True
                        Harness.Click(finger, "cmdSave")
                    End Sub)
            Assert.Equal("True", Setting(File, "UseFPIdentification"))
            Assert.Equal("40", Setting(File, "threshhold"))
            ' The colour is saved by name, "Navy", while the Finally block writes back "#FF0000".
            Assert.Equal("Navy", Setting(File, "MinutiaeColor"))
            Assert.Equal("True", Setting(File, "ShowSegments"))
            Assert.Empty(Harness.Dialogs)
        Finally
            ' The start page is disposed on the UI thread before the settings are written back.
            Harness.Run(Sub() start.Dispose())
            For Each pair As String() In {({"UseFPIdentification", "False"}), ({"threshhold", "25"}), ({"MinutiaeColor", "#FF0000"}), ({"ShowSegments", "False"})}
                PutSetting(File, pair(0), pair(1))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CustomerOptionsApplyToTheNextNewCustomer()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Try
            Options("cmdCustomerOptions", Sub(page)
                                              Dim customers As frmOptions_CustomerSettings = page
                                              ' The character count box shows only once the
                                              ' restriction is ticked.
                                              Assert.False(customers.numIDChars.Visible)
                                              customers.chbRestrictIDtoNChars.Checked = True
                                              Assert.True(customers.numIDChars.Visible)
                                              customers.numIDChars.Value = 10
                                              customers.chbAutoActivateAccount.Checked = False
                                              Harness.Click(customers, "cmdSave")
                                          End Sub)
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "cmdbarNewCust")
                            Dim customer As frmCustomers_Add = Harness.OpenForm(Of frmCustomers_Add)()
                            ' The next new-customer form takes the saved settings: a 10-character
                            ' ID limit and no automatic activation.
                            Assert.Equal(10, customer.tbxIDNo.MaxLength)
                            Assert.False(customer.chbActivate_Acc.Checked)
                            customer.Dispose()
                        End Sub)
            Assert.Equal("True", Setting(Look, "RestrictIDtoNChars"))
            Assert.Empty(Harness.Dialogs)
        Finally
            ' Writes back the three customer keys changed by the save.
            For Each pair As String() In {({"RestrictIDtoNChars", "False"}), ({"IDChars", "13"}), ({"AutoActivateAccount", "True"})}
                PutSetting(Look, pair(0), pair(1))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub TaxRatesAreAddedSavedAndRemovedWithOneActiveAtMost()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Options("cmdTaxOptions", Sub(page)
                                     Dim tax As frmOptions_TaxSettings = page
                                     tax.tbxTaxName.Text = "Levy"
                                     tax.numTaxValue.Value = 5
                                     tax.chbActive.Checked = True
                                     Harness.Click(tax, "cmdAdd")
                                     ' Levy is added as active while VAT is already active, so it
                                     ' is listed as In-Active. Trying to activate it again keeps
                                     ' it In-Active, and exactly one warning is recorded across
                                     ' both tries, as asserted at the end.
                                     Dim levy As ListViewItem = tax.lstviewTaxes.Items(tax.lstviewTaxes.Items.Count - 1)
                                     Assert.Equal("In-Active", levy.SubItems(2).Text)
                                     levy.Selected = True
                                     tax.chbActive.Checked = True
                                     Assert.Equal("In-Active", levy.SubItems(2).Text)
                                     Harness.Click(tax, "cmdSave")
                                 End Sub)
        ' A value of 5 is stored as 0.05, checked to 6 decimal places, and VAT stays the one
        ' active rate at 0.14.
        Assert.Equal(0.05, CDbl(Scalar("SELECT TAX_PERCENT FROM VJ_TAX_OPTIONS WHERE TAX_NAME = ? AND ACTIVE = 0", "Levy")), 6)
        Assert.Equal(0.14, CDbl(Scalar("SELECT TAX_PERCENT FROM VJ_TAX_OPTIONS WHERE TAX_NAME = ? AND ACTIVE = 1", "VAT")), 6)
        Options("cmdTaxOptions", Sub(page)
                                     Dim tax As frmOptions_TaxSettings = page
                                     ' FindItemWithText finds the row whose text matches "Levy".
                                     tax.lstviewTaxes.FindItemWithText("Levy").Selected = True
                                     Harness.Click(tax, "cmdRemove")
                                     Harness.Click(tax, "cmdSave")
                                 End Sub)
        ' After Remove and Save, no Levy row is left.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM VJ_TAX_OPTIONS WHERE TAX_NAME = ?", "Levy")))
        Assert.Equal({"Only 1 tax option can be active at any given time. Please make the tax option thats active inactive."}, Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub StoreInformationOpensAfterOnlyTheSecurityPasswordIsChanged()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Key 2 is the security database password; it is kept so it can be changed back.
        Dim old As String = CStr(SubMain.GetConSet(2))
        ' change runs Database > Passwords with only the security database ticked, from one
        ' password to another.
        Dim change As Action(Of String, String) =
            Sub(from, [to]) Through(SubMain.MainForm, "mnuDB_Passwords", Sub(page)
                                                                           Dim form As frmDB_ChangeDBPassword = page
                                                                           form.chbMainDB.Checked = False
                                                                           form.chbSecDB.Checked = True
                                                                           form.tbxOldsecPS.Text = from
                                                                           form.tbxNewsecPS.Text = [to]
                                                                           form.tbxVerifysecPS.Text = [to]
                                                                           Harness.Click(form, "cmdChangePS")
                                                                       End Sub)
        change(old, "Changed3")
        Try
            Assert.Equal("Changed3", SubMain.GetConSet(2))
            Harness.Dialogs.Clear()
            ' The one page step only checks that Store Information still opens after the password
            ' change, and no dialog may appear.
            Options("cmdStoreInformation", Sub(page) Assert.IsType(Of frmOptions_StoreInfo)(page))
            Assert.Empty(Harness.Dialogs)
        Finally
            ' Puts the old password back even if the asserts failed.
            change("Changed3", old)
        End Try
    End Sub
End Class
