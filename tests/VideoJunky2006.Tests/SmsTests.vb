Imports System.IO

<Collection("Program")>
Public Class SmsTests

    ''' <summary>
    ''' Inserts an active customer (ACC_STATUS 1) with a fixed first name and the given surname and
    ''' cell number. Every helper and assertion finds customers by surname, so each test uses its
    ''' own surname prefix and rows left by other tests in the same database never match.
    ''' </summary>
    Private Shared Sub NewCustomer(ByVal surname As String, ByVal cell As String)
        Sql("INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME, CUST_CELL_TEL, ACC_STATUS) VALUES ('Sam', ?, ?, 1)", surname, cell)
    End Sub

    ''' <summary>Waits (the UI thread free) until the condition, read on the UI thread, holds.</summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Polls up to 100 times with a 100 ms sleep between tries, so it gives up after about ten
        ' seconds. The sleep runs on the test thread, so the UI thread stays free to handle the
        ' background work being waited for.
        For i As Integer = 1 To 100
            Dim ok As Boolean
            ' The condition is evaluated through Harness.Run because it reads controls and the
            ' dialog list from the UI thread; its result comes back through the captured ok.
            Harness.Run(Sub() ok = done())
            If ok Then Return
            Threading.Thread.Sleep(100)
        Next
        ' The recorded dialog texts are put into the failure message, so a timeout shows which
        ' message box appeared instead of the expected one.
        Throw New Exception("Timed out (dialogs: " & String.Join(" | ", Harness.Dialogs) & ")")
    End Sub

    ''' <summary>A folder of the modem stand-in's device COM1 (Video_Junky.config's InGSM/OutGSM).</summary>
    Private Shared Function Box(ByVal name As String) As String
        ' Inbox and Outbox both sit under this COM1 folder beside the program. Tests write files
        ' into Inbox for the program to read as received messages, and count files in Outbox as
        ' sent messages.
        Return Path.Combine(Application.StartupPath, "SMS", "COM1", name)
    End Function

    ''' <summary>How many messages to number went out through the modem.</summary>
    Private Shared Function SentTo(ByVal number As String) As Integer
        ' Each Outbox file starts with the number and a CRLF, so only exact numbers match. For
        ' example, "+2782111000" does not count a file for "+27821110001", because "+2782111000" &
        ' vbCrLf is not a prefix of "+27821110001" & vbCrLf.
        Return Directory.GetFiles(Box("Outbox")).Count(Function(f) File.ReadAllText(f).StartsWith(number & vbCrLf))
    End Function

    ''' <summary>Empties the modem's boxes and marks its licence activated or not.</summary>
    Private Shared Sub Modem(ByVal activated As Boolean)
        ' Sets the activation flag and then clears both boxes, so SentTo counts and loaded
        ' messages reflect only what the current test does. Both folders must already exist,
        ' because Directory.GetFiles throws on a missing folder.
        ASmsCtrl.GsmModem.MarkActivatedForTests(activated)
        For Each f As String In Directory.GetFiles(Box("Inbox")).Concat(Directory.GetFiles(Box("Outbox")))
            File.Delete(f)
        Next
    End Sub

    ''' <summary>Tools > Send SMSs: finds the customers whose surname begins with surname, adds them with text; returns the generator.</summary>
    Private Shared Function Generator(ByVal surname As String, ByVal text As String) As frmSMS_Generator
        ' gen is filled inside the UI-thread lambda and returned after Run has come back.
        Dim gen As frmSMS_Generator = Nothing
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_SendSMSs")
                        gen = Harness.OpenForm(Of frmSMS_Generator)()
                        ' The template text is set before any customer is added, because each
                        ' added row takes the current template text into its message column; the
                        ' birthday test checks this through column 3.
                        gen.rtbTemplateMessage.Text = text
                        Harness.Click(gen, "cmdSelect_AddSecifCust")
                        gen.cmbSearchBy.Text = "Surname"
                        gen.cmbSearchType.Text = "Begins With"
                        gen.tbxSearchValue.Text = surname
                        Harness.Click(gen, "cmdFind")
                        ' Every found row is selected, so cmdAddCustomers offers all of them to
                        ' the board. A customer whose cell number fails the board's checks is
                        ' refused with a dialog instead, as BoardRefusesNumbersItCannotSendTo
                        ' shows.
                        For Each item As ListViewItem In gen.lstviewCustomers.Items
                            item.Selected = True
                        Next
                        Harness.Click(gen, "cmdAddCustomers")
                    End Sub)
        Return gen
    End Function

    ''' <summary>The generator's Next: the send window with the board's messages.</summary>
    Private Shared Function SendWindow(ByVal surname As String, ByVal text As String) As frmSMS_SendSMSs
        ' Builds the board with Generator and presses Next on that same generator, so the send
        ' window lists exactly the customers added there.
        Dim gen As frmSMS_Generator = Generator(surname, text), send As frmSMS_SendSMSs = Nothing
        Harness.Run(Sub()
                        Harness.Click(gen, "cmdNext")
                        send = Harness.OpenForm(Of frmSMS_SendSMSs)()
                    End Sub)
        Return send
    End Function

    ''' <summary>
    ''' The final message box of a send run. Tests wait for it to know that the background run has
    ''' ended, including when the modem refused every message.
    ''' </summary>
    Private Const Done As String = "All Messages in the SMS queu has been sent."

    <Fact>
    Public Sub BatchIsSentThroughTheModemAndRecorded()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Modem(True)
        ' One number is in local form with a leading 0 and the other is already international. The
        ' board shows both as +27 numbers, so "0821110001" becomes "+27821110001".
        NewCustomer("SmsBatchA", "0821110001")
        NewCustomer("SmsBatchB", "+27821110002")
        Harness.Dialogs.Clear()
        Dim send As frmSMS_SendSMSs = SendWindow("SmsBatch", "Hello from the store")
        Harness.Run(Sub()
                        Assert.Equal({"+27821110001", "+27821110002"}, send.lstView_SMSMsgboard.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
                        Harness.Click(send, "cmdSend")
                    End Sub)
        ' Clicking Send returns before the messages go out, so the test waits off the UI thread
        ' for the completion dialog.
        WaitFor(Function() Harness.Dialogs.Contains(Done))
        Harness.Run(Sub()
                        Assert.Equal("Complete...", send.lblStatus.Text)
                        ' After a complete run, every board row's state image is index 1, and the
                        ' send and close buttons are enabled again.
                        Assert.All(send.lstView_SMSMsgboard.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal(1, i.StateImageIndex))
                        Assert.True(send.cmdSend.Enabled And send.cmdClose.Enabled)
                        send.Close()
                    End Sub)
        ' In LIKE, "_" matches exactly one character, so the pattern catches the A and B customers
        ' only. Recipient holds first name and surname joined by a space, and SentBy holds the
        ' logged-in user.
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM VJ_SMS_SENT_MESSAGES WHERE Recipient LIKE 'Sam SmsBatch_' AND Message = 'Hello from the store' AND SentBy = ?", Steps.SeededUser)))
        Assert.Equal(1, SentTo("+27821110001"))
        Assert.Equal(1, SentTo("+27821110002"))
        ' Comparing the whole list proves that no error dialog came up during the run.
        Assert.Equal({Done}, Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub BoardLoadsBirthdaysOverdueRentalsAndTaggedReservations()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewCustomer("SmsBirthday", "0821110051")
        NewCustomer("SmsOverdue", "0821110052")
        NewCustomer("SmsTagged", "0821110053")
        ' Looks up CUST_REF by surname so that the rental and reservation rows point at the right
        ' customer.
        Dim ref As Func(Of String, Object) = Function(surname) Sql("SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname)
        ' A birth date exactly 30 years before today makes today the customer's birthday.
        Sql("UPDATE VJ_CUSTOMERS SET CUST_DOB = ? WHERE CUST_SURNAME = 'SmsBirthday'", Today.AddYears(-30))
        Sql("INSERT INTO VJ_RENTAL_TRANS_HEADER (CUST_REF, PAYMENT_TYPE, RENTED_DTE, LAST_UPD_PSN) VALUES (?, 'Cash', ?, 'VJ User')", ref("SmsOverdue"), Today.AddDays(-3))
        ' The item is still OUT and was due yesterday, which makes the customer overdue. It takes
        ' the header id from MAX(RENTL_TRANS_ID), so it belongs to the header inserted just
        ' before.
        Sql("INSERT INTO VJ_RENTAL_TRANS_ITEMS (RENTAL_TRANS_ID, ITEM_ID, RENTL_DUE_DTE, RENTL_STATUS) VALUES (?, 0, ?, 'OUT')", Sql("SELECT MAX(RENTL_TRANS_ID) FROM VJ_RENTAL_TRANS_HEADER"), Today.AddDays(-1))
        ' A reservation dated today with TAGGED True qualifies the third customer for the
        ' tagged-reservations load only.
        Sql("INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, RESERVE_STATUS, TAGGED) VALUES (0, ?, ?, 'RESERVED', ?)", ref("SmsTagged"), Today, True)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        ' The generator is opened here from the top toolbar button rather than
                        ' from the Tools menu.
                        Harness.Click(SubMain.MainForm, "TopcmdSendSMS")
                        Dim gen As frmSMS_Generator = Harness.OpenForm(Of frmSMS_Generator)()
                        gen.rtbTemplateMessage.Text = "Hi"
                        For Each load As KeyValuePair(Of String, String) In New Dictionary(Of String, String) From {
                                {"cmdLoadCust_Birthdays", "Sam SmsBirthday"}, {"cmdLoadCust_OverdueRentals", "Sam SmsOverdue"}, {"cmdLoadCust_TaggedReservations", "Sam SmsTagged"}}
                            ' Each load button appends to the board, so the row count before the
                            ' click is kept and only the rows added after it are checked.
                            Dim before As Integer = gen.lstView_Customers.Items.Count
                            Harness.Click(gen, load.Key)
                            Dim added As IEnumerable(Of ListViewItem) = gen.lstView_Customers.Items.Cast(Of ListViewItem).Skip(before)
                            ' Other customers may also qualify for a load, so only names starting
                            ' with the test prefix are compared. Each button must add exactly its
                            ' own customer; for example, the birthday load must not add the
                            ' overdue or tagged customer.
                            Assert.Equal({load.Value}, added.Select(Function(i) i.SubItems(1).Text).Where(Function(n) n.StartsWith("Sam Sms")))
                            Assert.All(added, Sub(i) Assert.Equal("Hi", i.SubItems(3).Text))
                        Next
                        gen.Close()
                    End Sub)
        ' None of the three loads raised a dialog.
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub BoardRefusesNumbersItCannotSendTo()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Three numbers the board refuses: an empty one, a 9-digit number with neither 0 nor +,
        ' and an 11-digit local number one digit longer than "0821110001".
        NewCustomer("SmsRuleA", "")
        NewCustomer("SmsRuleB", "821110009")
        NewCustomer("SmsRuleC", "08211100099")
        Harness.Dialogs.Clear()
        Dim gen As frmSMS_Generator = Generator("SmsRule", "Hi")
        Harness.Run(Sub()
                        Assert.Equal(0, gen.lstView_Customers.Items.Count)
                        gen.Close()
                    End Sub)
        ' One refusal dialog per customer, expected in A, B, C order, and no customer reaches the
        ' board.
        Assert.Equal(3, Harness.Dialogs.Count)
        Assert.Equal("There is no cell number on this customers account.", Harness.Dialogs(0))
        Assert.StartsWith("The Cell Number of the customer you are trying to add is invalid." & vbCrLf & "The cell number must be in the international format", Harness.Dialogs(1))
        Assert.StartsWith("The Cell Number of the customer you are trying to add is invalid." & vbCrLf & "It has more numbers", Harness.Dialogs(2))
    End Sub

    <Fact>
    Public Sub GeneralSmsWithAnInvalidNumberKeepsWhatWasTyped()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_SendSMSs")
                        Dim gen As frmSMS_Generator = Harness.OpenForm(Of frmSMS_Generator)()
                        ' A 9-digit number without a prefix is refused. The three boxes keep their
                        ' text so the user can correct the number and add again.
                        gen.tbxAddGenSMS_CellNo.Text = "821110041"
                        gen.tbxRecipientName.Text = "Walk-in"
                        gen.tbxAddGenSMS_Msg.Text = "Your film is in"
                        Harness.Click(gen, "cmdAddSMS")
                        Assert.Equal(0, gen.lstView_Customers.Items.Count)
                        Assert.Equal({"821110041", "Walk-in", "Your film is in"}, {gen.tbxAddGenSMS_CellNo.Text, gen.tbxRecipientName.Text, gen.tbxAddGenSMS_Msg.Text})
                        ' In +27 form the same entry is accepted: it becomes the board's first
                        ' row, and all three boxes are cleared.
                        gen.tbxAddGenSMS_CellNo.Text = "+27821110041"
                        Harness.Click(gen, "cmdAddSMS")
                        Assert.Equal("+27821110041", gen.lstView_Customers.Items(0).SubItems(2).Text)
                        Assert.Equal({"", "", ""}, {gen.tbxAddGenSMS_CellNo.Text, gen.tbxRecipientName.Text, gen.tbxAddGenSMS_Msg.Text})
                        gen.Close()
                    End Sub)
        ' Single() checks that exactly the one refusal came up during the whole test.
        Assert.StartsWith("The Cell Number of the customer you are trying to add is invalid.", Harness.Dialogs.Single())
    End Sub

    <Fact>
    Public Sub StopEndsTheBatchBeforeTheNextMessage()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Modem(True)
        NewCustomer("SmsStopA", "0821110011")
        NewCustomer("SmsStopB", "0821110012")
        Harness.Dialogs.Clear()
        Dim send As frmSMS_SendSMSs = SendWindow("SmsStop", "Stop me")
        Dim busy As Common.DbTransaction = Nothing
        Harness.Run(Sub()
                        ' The transaction is opened on the program's own connection, so the run
                        ' stalls after the first message has left the modem, which gives the test
                        ' time to press Stop before the second.
                        busy = SubMain.VJDBConn.BeginTransaction() ' the record of the first message waits for the database
                        Harness.Click(send, "cmdSend")
                    End Sub)
        ' The first number appearing in Outbox shows that the run is past the modem step for
        ' message one.
        WaitFor(Function() SentTo("+27821110011") = 1)
        ' Stop is pressed while the run is still held, so the run sees it before it starts the
        ' second message.
        Harness.Run(Sub() Harness.Click(send, "cmdStop"))
        WaitFor(Function() send.lblStatus.Text = "Stopped...")
        Harness.Run(Sub()
                        ' Rolling back releases the database. The zero count for 'Stop me'
                        ' afterwards shows that no record of the first message remains.
                        busy.Rollback()
                        Assert.True(send.cmdSend.Enabled And send.cmdClose.Enabled And Not send.pgbarSending.Visible)
                        send.Close()
                    End Sub)
        Assert.Equal(0, SentTo("+27821110012"))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM VJ_SMS_SENT_MESSAGES WHERE Message = 'Stop me'")))
        ' A stopped run shows no dialog, not even the completion message.
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub SendWithoutActivationReportsTheModemError()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Clearing the activation flag makes the modem refuse every send.
        Modem(False)
        NewCustomer("SmsNoLicence", "0821110021")
        Harness.Dialogs.Clear()
        Dim send As frmSMS_SendSMSs = SendWindow("SmsNoLicence", "Not activated")
        Harness.Run(Sub() Harness.Click(send, "cmdSend"))
        WaitFor(Function() Harness.Dialogs.Contains(Done))
        Harness.Run(Sub() send.Close())
        ' The modem error is its own dialog, shown before Done, so the run still ends and reports
        ' completion although nothing went out.
        Assert.Equal({"Error: 30001: Not activated: no valid licence key", Done}, Harness.Dialogs)
        Assert.Equal(0, SentTo("+27821110021"))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM VJ_SMS_SENT_MESSAGES WHERE Message = 'Not activated'")))
    End Sub

    <Fact>
    Public Sub IncomingMessagesAreLoadedReadAndDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Modem(True)
        NewCustomer("SmsReceiver", "0821110031")
        ' Same layout as an Outbox file: the sender number, a CRLF, then the body.
        File.WriteAllText(Path.Combine(Box("Inbox"), "in.txt"), "+27821110031" & vbCrLf & "Please keep the film for me")
        Harness.Dialogs.Clear()
        Dim notice As String = Nothing, list As frmSMS_ReceivcedSMSs = Nothing
        ' Catches the new-message notice form: it keeps the label text, closes the form and
        ' returns True; for any other form it returns False and leaves it alone.
        Harness.OnDialog = Function(f)
                               If Not TypeOf f Is frmSMS_NewSMS Then Return False
                               notice = CType(f, frmSMS_NewSMS).lblMessage.Text
                               f.Close()
                               Return True
                           End Function
        Try
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "mnuTools_ReceiveSMSs")
                            list = Harness.OpenForm(Of frmSMS_ReceivcedSMSs)()
                        End Sub)
            ' The status panel hides once the list has finished loading the messages.
            WaitFor(Function() Not list.pnlStatus.Visible)
        Finally
            ' Resetting OnDialog in Finally keeps the handler from catching dialogs in later
            ' tests, even when the wait times out.
            Harness.OnDialog = Nothing
        End Try
        Assert.Equal("You have 1 new messages.", notice)
        Harness.Run(Sub()
                        ' Single() fails if the incoming message was listed twice or not at all.
                        Dim item As ListViewItem = list.lstView_SMSList.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "+27821110031")
                        Assert.Equal("Unread", item.SubItems(1).Text)
                        item.Selected = True
                        Harness.Click(list, "cmdViewMessage")
                        Dim read As frmSMS_ReadMessage = Harness.OpenForm(Of frmSMS_ReadMessage)()
                        Assert.Equal("Please keep the film for me", read.lblMessage.Text)
                        Assert.Equal("Sam SmsReceiver", read.lblAccountHolder.Text)
                        read.Close()
                        ' Reading the message changes the row to Read on screen, and the next line
                        ' checks that the history table says the same.
                        Assert.Equal("Read", item.SubItems(1).Text)
                    End Sub)
        Assert.Equal("Read", Sql("SELECT Status FROM VJ_SMS_RECEIVED_HISTORY WHERE Sender = '+27821110031'"))
        Harness.Run(Sub()
                        ' The row is still selected from the read step, so Delete acts on it. Its
                        ' confirmation is the only dialog the test records.
                        Harness.Click(list, "cmdDeleteSMS")
                        Assert.DoesNotContain("+27821110031", list.lstView_SMSList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                        list.Close()
                    End Sub)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM VJ_SMS_RECEIVED_HISTORY WHERE Sender = '+27821110031'")))
        Assert.Equal({"Are you sure you want to delete the selected sms(s)?"}, Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub TemplatesAreAddedRemovedSavedAndOffered()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_AddRemoveSMSTemplates")
                        Dim page As frmSMS_AddRemoveTemplates = Harness.OpenForm(Of frmSMS_AddRemoveTemplates)()
                        page.tbxName.Text = "Late"
                        page.tbxMessage.Text = "Your rental is late"
                        Harness.Click(page, "cmdAdd")
                        page.tbxName.Text = "Gone"
                        page.tbxMessage.Text = "Never mind"
                        Harness.Click(page, "cmdAdd")
                        ' The last row is taken to be the "Gone" template just added, so removing
                        ' it before saving leaves only "Late" to reach the table.
                        page.lstViewSMSTemplates.Items.Cast(Of ListViewItem).Last.Selected = True
                        Harness.Click(page, "cmdRemove")
                        Harness.Click(page, "cmdSave")
                        page.Close()
                        Harness.Click(SubMain.MainForm, "mnuTools_SendSMSs")
                        Dim gen As frmSMS_Generator = Harness.OpenForm(Of frmSMS_Generator)()
                        ' Setting the template name fills the message box with that template's
                        ' saved text.
                        gen.chbTemplateName.Text = "Late"
                        Assert.Equal("Your rental is late", gen.rtbTemplateMessage.Text)
                        gen.Close()
                    End Sub)
        Assert.Equal("Your rental is late", Sql("SELECT TEMPLATE_MESSAGE FROM VJ_SMS_TEMPLATES WHERE TEMPLATE_NAME = 'Late'"))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM VJ_SMS_TEMPLATES WHERE TEMPLATE_NAME = 'Gone'")))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub ModemSettingsDetectTestSendRetrieveAndSave()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Modem(True)
        ' Gives the Retrieve button one message to list.
        File.WriteAllText(Path.Combine(Box("Inbox"), "check.txt"), "+27821110041" & vbCrLf & "Modem check")
        Harness.Dialogs.Clear()
        ' Opens Options from the main menu, presses its SMS settings button, and hands the
        ' settings page that opens to the next lambda.
        DialogChain.Through(SubMain.MainForm, "mnuTools_Options", Sub(options) Harness.Click(options, "cmdSMSsettings"),
                            Sub(f)
                                Dim page As frmOptions_SMSOptions = f
                                Harness.Click(page, "cmdDetectModems")
                                ' Detection picks COM1, the device whose folders Box reads.
                                Assert.Equal("COM1", page.cmbGsmOut.Text)
                                ' Two numbers separated by a semicolon each get the message, which
                                ' is why SentTo is 1 for both and a single success dialog comes
                                ' up.
                                page.tbxPhoneNumber.Text = "+27821110042;+27821110043"
                                page.tbxMsg.Text = "Modem test"
                                Harness.Click(page, "cmdSendSMS")
                                Harness.Click(page, "cmdRetrieveSMS")
                                Assert.Equal("Operation Successfull!", page.lblResult.Text)
                                Assert.Contains("Modem check", page.listView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                                ' With delete-from-device unchecked, retrieving leaves the Inbox
                                ' file in place.
                                File.WriteAllText(Path.Combine(Box("Inbox"), "keep.txt"), "+27821110044" & vbCrLf & "Keep me")
                                page.chbInDeleteFromGSM.Checked = False
                                Harness.Click(page, "cmdRetrieveSMS")
                                Assert.True(File.Exists(Path.Combine(Box("Inbox"), "keep.txt")))
                                page.chbInDeleteFromGSM.Checked = True
                                ASmsCtrl.GsmModem.MarkActivatedForTests(False)
                                ' The box still holds both numbers, so sending without activation
                                ' gives two refusal dialogs, one per number. That is why "refused"
                                ' appears twice at the end.
                                Harness.Click(page, "cmdSendSMS")
                                ASmsCtrl.GsmModem.MarkActivatedForTests()
                                page.cmbOutSpeed.Text = "9600"
                                ' Saving writes the chosen speed to Video_Junky.config as
                                ' OutSpeed, which is read back after the dialog chain.
                                Harness.Click(page, "cmdSave")
                            End Sub)
        Assert.Equal(1, SentTo("+27821110042"))
        Assert.Equal(1, SentTo("+27821110043"))
        Assert.Equal("9600", DialogChain.Setting("Video_Junky.config", "OutSpeed"))
        Dim refused As String = "Error Code: 30001" & vbCrLf & "Error Description: Not activated: no valid licence key"
        Assert.Equal({"Messages sent successfully!", refused, refused}, Harness.Dialogs)
    End Sub

    ''' <summary>A 64 x 64 PNG finger image, white with what draw paints.</summary>
    Private Shared Function Finger(ByVal name As String, ByVal draw As Action(Of Graphics)) As String
        ' The file goes beside the program under the given name and is overwritten each call; the
        ' returned path is what AcquireImage reads.
        Dim file As String = Path.Combine(Application.StartupPath, name & ".png")
        Using bmp As New Bitmap(64, 64), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            draw(g)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Draws eight bands 4 pixels thick every 8 pixels, at offsets 0, 8, …, 56. They are horizontal
    ''' when across is True and vertical otherwise; for example, with i = 8 and across True, a 64 x
    ''' 4 band is filled at y = 8.
    ''' </summary>
    Private Shared Function Stripes(ByVal name As String, ByVal shade As Color, ByVal across As Boolean) As String
        Return Finger(name, Sub(g)
                                For i As Integer = 0 To 63 Step 8
                                    g.FillRectangle(New SolidBrush(shade), If(across, 0, i), If(across, i, 0), If(across, 64, 4), If(across, 4, 64))
                                Next
                            End Sub)
    End Function

    ''' <summary>Customers > Register Fingerprints for the customer by surname; returns the registration window.</summary>
    Private Shared Function Registration(ByVal surname As String) As frmFP_RegisterFingerprints
        Dim reg As frmFP_RegisterFingerprints = Nothing
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuCust_Register_Fingerprints")
                        Dim find As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
                        find.tbxSearchValue.Text = surname
                        Harness.Click(find, "cmdSearch")
                        ' Takes the first search result, so the surname must match a single
                        ' customer.
                        find.lstviewCustomers.Items(0).Selected = True
                        Harness.Click(find, "cmdOK")
                        reg = Harness.OpenForm(Of frmFP_RegisterFingerprints)()
                    End Sub)
        Return reg
    End Function

    ''' <summary>Registers the finger for the customer by surname and closes the registration window.</summary>
    Private Shared Sub Enrol(ByVal surname As String, ByVal finger As String)
        Dim reg As frmFP_RegisterFingerprints = Registration(surname)
        Harness.Run(Sub()
                        ' Reading the image registers the print with no further click, as
                        ' FingerprintIsRegisteredAndDeleted checks right after acquiring.
                        reg.AxGrFingerXCtrl1.AcquireImage(finger)
                        reg.Close()
                    End Sub)
    End Sub

    Private Shared Function Prints(ByVal surname As String) As Integer
        Dim cust As Object = Sql("SELECT CUST_REF FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname)
        ' Prints are kept on the separate SubMain.FPDBconn connection. The count joins the index
        ' rows to the prints for the CUST_REF taken from the main database.
        Return CInt(Sql(SubMain.FPDBconn, "SELECT COUNT(*) FROM REG_CUST_INDEX r JOIN REG_FINGERPRINTS f ON r.FP_ID = f.FP_ID WHERE CUST_REF = ?", cust))
    End Function

    <Fact>
    Public Sub FingerprintIsRegisteredAndDeleted()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewCustomer("FpRegister", "")
        ' Solid black horizontal stripes make a print good enough to register without a quality
        ' prompt.
        Dim finger As String = Stripes("register", Color.Black, True)
        Harness.Dialogs.Clear()
        Dim reg As frmFP_RegisterFingerprints = Registration("FpRegister")
        Harness.Run(Sub()
                        reg.AxGrFingerXCtrl1.AcquireImage(finger)
                        Assert.Equal({"Fingerprint 1"}, reg.lstviewPrints.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                    End Sub)
        Assert.Equal(1, Prints("FpRegister"))
        Harness.Run(Sub()
                        reg.lstviewPrints.Items(0).Selected = True
                        ' The first context-menu item deletes the selected print once its
                        ' confirmation is answered.
                        reg.cntxtFingerprints.MenuItems(0).PerformClick()
                        Assert.Equal(0, reg.lstviewPrints.Items.Count)
                        reg.Close()
                    End Sub)
        Assert.Equal(0, Prints("FpRegister"))
        Assert.Equal({"Are you sure you want to delete this item(s)?"}, Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub OnlyAGoodFingerprintIsRegistered()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewCustomer("FpQuality", "")
        Harness.Dialogs.Clear()
        Dim reg As frmFP_RegisterFingerprints = Registration("FpQuality")
        ' Answering No declines to keep the low- and medium-quality captures, so neither is
        ' registered. The Finally block sets the answer back to Yes for later tests.
        Harness.Answer = DialogResult.No
        Try
            Harness.Run(Sub()
                            ' A blank white image draws the low-quality prompt; light grey stripes
                            ' (230, 230, 230) draw the medium-quality one.
                            reg.AxGrFingerXCtrl1.AcquireImage(Finger("blank", Sub(g) g.Clear(Color.White)))
                            reg.AxGrFingerXCtrl1.AcquireImage(Stripes("faint", Color.FromArgb(230, 230, 230), True))
                            Assert.Equal(0, reg.lstviewPrints.Items.Count)
                            reg.Close()
                        End Sub)
        Finally
            Harness.Answer = DialogResult.Yes
        End Try
        Assert.Equal(0, Prints("FpQuality"))
        Assert.Equal(2, Harness.Dialogs.Count)
        Assert.StartsWith("The fingerprint captured is of low quality.", Harness.Dialogs(0))
        Assert.StartsWith("The fingerprint captured is of a medium quality.", Harness.Dialogs(1))
    End Sub

    ''' <summary>Transactions > New Rental with UseFPIdentification set (restored after); the reader reads the finger; returns the instruction shown.</summary>
    Private Shared Function Identify(ByVal finger As String) As String
        ' Fingerprint identification is switched on in its own config file so that New Rental
        ' opens the identify form. The Finally block switches it off again, even if the rental
        ' path throws.
        Dim settings As New clsConfigSettingClass With {.DocumentName = Path.Combine(Application.StartupPath, "Video_Junky_FingerprintSettings.config")}
        Dim shown As String = Nothing
        settings.MyPut("UseFPIdentification", "True")
        Try
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "mnuTrans_NewRental")
                            Dim id As frmFP_IdentifyCustomer = Harness.OpenForm(Of frmFP_IdentifyCustomer)()
                            id.AxGrFingerXCtrl1.AcquireImage(finger)
                            shown = id.lblInstruction.Text
                            ' The identify form may already be disposed after reading the finger,
                            ' so it is closed only if it is still alive.
                            If Not id.IsDisposed Then id.Close()
                        End Sub)
        Finally
            settings.MyPut("UseFPIdentification", "False")
        End Try
        Return shown
    End Function

    Private Shared Function RentalFor(ByVal surname As String) As frmRental_Trans_NewRentout
        ' Returns the open rental window whose surname label shows the customer, or Nothing when
        ' none was opened.
        Return Application.OpenForms.OfType(Of frmRental_Trans_NewRentout).FirstOrDefault(Function(f) f.lblSurname.Text = surname)
    End Function

    <Fact>
    Public Sub CustomerIsIdentifiedByFingerForARental()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewCustomer("FpRenter", "")
        Dim print As String = Finger("checks", Sub(g)
                                                    For i As Integer = 0 To 63
                                                        ' Fills 64 black 4 x 4 squares: i \ 8 picks the row
                                                        ' and i Mod 8 the column, and odd rows are shifted
                                                        ' right by 4. For example, i = 9 gives row 1, column
                                                        ' 1, so x = 8 + 4 = 12 and y = 8.
                                                        g.FillRectangle(Brushes.Black, (i Mod 8) * 8 + (i \ 8 Mod 2) * 4, (i \ 8) * 8, 4, 4)
                                                    Next
                                                End Sub)
        Enrol("FpRenter", print)
        Harness.Dialogs.Clear()
        Assert.Equal("Please place your right index finger on the reader.", Identify(print))
        ' A match opened a rental window for the customer; disposing it leaves the program clear
        ' for later tests.
        Harness.Run(Sub() RentalFor("FpRenter").Dispose())
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub NoRentalForAnUnknownFingerOrAnInactiveAccount()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewCustomer("FpInactive", "")
        Dim print As String = Finger("ring", Sub(g) g.FillEllipse(Brushes.Black, 8, 8, 48, 48))
        Enrol("FpInactive", print)
        ' The account is made inactive after enrolment, so the ring print still matches but the
        ' rental must be refused.
        Sql("UPDATE VJ_CUSTOMERS SET ACC_STATUS = ? WHERE CUST_SURNAME = 'FpInactive'", False)
        Harness.Dialogs.Clear()
        ' Vertical stripes do not match the enrolled ring. The identify form shows the no-match
        ' text, and no dialog comes up.
        Assert.Equal("No match found! Please try again.", Identify(Stripes("unknown", Color.Black, False)))
        Assert.Empty(Harness.Dialogs)
        ' The returned instruction is not needed here; the refusal shows as a dialog, and no
        ' rental window opens.
        Identify(print)
        Assert.Equal({"This account is In-Active. You cannot process this transaction."}, Harness.Dialogs)
        Harness.Run(Sub() Assert.Null(RentalFor("FpInactive")))
    End Sub
End Class
