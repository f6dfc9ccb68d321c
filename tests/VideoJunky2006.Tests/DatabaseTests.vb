''' <summary>
''' Drives the program's Database menu through its own forms and checks the effects on disk and in
''' the data files: backups, restore, compact and repair, password changes, and how typed text and a
''' currency amount are stored. Private helpers read config values and row counts with Sql and open
''' files through a new connection of the same type as SubMain.VJDBConn. Each dialog is scripted
''' either directly inside Harness.Run or by setting Harness.OnDialog before a menu click and
''' clearing it in a Finally block. Tests that check messages clear Harness.Dialogs first and read
''' it after the action. The Collection attribute puts the class in xUnit's "Program" collection, so
''' its tests do not run in parallel with others in that collection.
''' </summary>
<Collection("Program")>
Public Class DatabaseTests

    ''' <summary>
    ''' Returns the KeyValue for a KeyID through CStr. The tests use key 6 as the backup folder,
    ''' keys 3 and 2 as the passwords recorded for the main and security backups, and keys 10 and 11
    ''' as files reopened with changed passwords.
    ''' </summary>
    Private Shared Function Setting(ByVal key As Integer) As String
        Return CStr(Sql(SubMain.ConfigDBConn, "SELECT KeyValue FROM CONFIG_SETTINGS WHERE KeyID = ?", key))
    End Function

    ''' <summary>
    ''' Tests insert surnames found nowhere else, so the count is 1 when a row survived and 0 when
    ''' it did not.
    ''' </summary>
    Private Shared Function Customers(ByVal surname As String) As Long
        Return CLng(Sql(SubMain.VJDBConn, "SELECT COUNT(*) FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname))
    End Function

    ''' <summary>A closed connection of the program's Jet kind to a data file with a password.</summary>
    Private Shared Function Connection(ByVal file As String, ByVal password As String) As Common.DbConnection
        ' CreateInstance on the runtime type of VJDBConn gives a new, unopened connection of the
        ' same provider class. Assigning it to the function name makes it the return value.
        Connection = Activator.CreateInstance(SubMain.VJDBConn.GetType)
        ' The file and password go into the string as given. Nothing is opened until the caller
        ' calls Open.
        Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & file & ";Jet OLEDB:Database Password=" & password & ";"
    End Function

    ''' <summary>Opens a data file with a password through the program's Jet connection; returns the failure, or Nothing.</summary>
    Private Shared Function OpenWith(ByVal file As String, ByVal password As String) As String
        ' The exception message is the result, so a test asserts Nothing for success or checks how
        ' the message starts, such as "Not a valid password.".
        Try
            Harness.Run(Sub()
                            ' Using disposes the connection even when Open throws, so no handle on
                            ' the file is left open.
                            Using c As Common.DbConnection = Connection(file, password)
                                c.Open()
                            End Using
                        End Sub)
            Return Nothing
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Database > Backup, Backup Now (or Database > Compact &amp; Repair, which backs up first); returns the names of the files it made in the backup folder.</summary>
    Private Shared Function BackUp(Optional ByVal byCompactAndRepair As Boolean = False) As String()
        ' The folder's file list before the backup; the Except below removes it so only newly made
        ' files are returned.
        Dim folder As String = Setting(6), before As String() = IO.Directory.GetFiles(folder)
        Threading.Thread.Sleep(1000 - Now.Millisecond) ' the names hold the second, and a later backup in the same second replaces them
        ' The sleep ends just as a new second starts. For example, at .300 past a second it waits
        ' 700 ms.
        If byCompactAndRepair Then
            ' Called only for its backup side effect; the returned title is ignored.
            CompactAndRepair()
        Else
            Harness.Run(Sub()
                            Harness.Click(SubMain.MainForm, "mnuDB_BackupNow")
                            Dim form As frmDB_Backup = Harness.OpenForm(Of frmDB_Backup)()
                            Harness.Click(form, "cmdBackupNow")
                            form.Dispose()
                        End Sub)
        End If
        ' Both files share a timestamp prefix, so sorting by name puts "Main Storage" before
        ' "Security Storage" (M before S). Callers rely on index 0 being the main file.
        Return IO.Directory.GetFiles(folder).Except(before).Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f).ToArray
    End Function

    ''' <summary>Database > Compact &amp; Repair, closed when it is done; returns its window's title.</summary>
    Private Shared Function CompactAndRepair() As String
        ' Set by the handler, so it stays Nothing if the form never appears.
        Dim title As String = Nothing
        ' The handler returns False for any other form. For the Compact & Repair form it records
        ' the title and closes the form so the menu click can return.
        Harness.OnDialog =
            Function(f)
                If Not TypeOf f Is frmDB_CompactRepair Then Return False
                title = f.Text
                f.Close()
                Return True
            End Function
        Try
            Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuDB_CompactRepair"))
        Finally
            ' Clearing in Finally, even when the click throws, keeps this handler from catching
            ' dialogs in later steps or tests.
            Harness.OnDialog = Nothing
        End Try
        Return title
    End Function

    ''' <summary>Database > Restore Database, with the backup of that file name selected and Restore clicked.</summary>
    Private Shared Sub Restore(ByVal file As String)
        Harness.OnDialog =
            Function(f)
                Dim form As frmDB_Restore = TryCast(f, frmDB_Restore)
                ' Tag marks a form already scripted, so a second call for it returns True without
                ' queuing another round. False is returned only when the form is not a
                ' frmDB_Restore.
                If form Is Nothing OrElse form.Tag IsNot Nothing Then Return form IsNot Nothing
                form.Tag = True
                ' BeginInvoke defers the work until the form's message loop runs, after it is
                ' shown, instead of acting inside the handler.
                form.BeginInvoke(New MethodInvoker(Sub()
                                                       ' Single throws unless exactly one row's third
                                                       ' column holds the file name, so the file must be
                                                       ' listed once.
                                                       form.lstviewLastBackups.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = file).Selected = True
                                                       Harness.Click(form, "cmdRestore")
                                                       form.Close()
                                                   End Sub))
                Return True
            End Function
        Try
            Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuDB_RestoreDB"))
        Finally
            Harness.OnDialog = Nothing
        End Try
    End Sub

    ''' <summary>Database > Change Database Passwords on the main and security files; returns the dialogs seen.</summary>
    Private Shared Function ChangePasswords(ByVal oldPassword As String, ByVal newPassword As String) As List(Of String)
        ' Clearing first makes the returned list hold only this change's messages.
        Harness.Dialogs.Clear()
        Harness.OnDialog =
            Function(f)
                Dim form As frmDB_ChangeDBPassword = TryCast(f, frmDB_ChangeDBPassword)
                If form Is Nothing OrElse form.Tag IsNot Nothing Then Return form IsNot Nothing
                form.Tag = True
                form.BeginInvoke(New MethodInvoker(Sub()
                                                       ' Both boxes are ticked so both files change. The
                                                       ' old password fills both old boxes, and the new one
                                                       ' fills both new and both verify boxes.
                                                       form.chbMainDB.Checked = True
                                                       form.chbSecDB.Checked = True
                                                       For Each box As TextBox In {form.tbxOldPS, form.tbxOldsecPS}
                                                           box.Text = oldPassword
                                                       Next
                                                       For Each box As TextBox In {form.tbxNewPS, form.tbxVerifyPS, form.tbxNewsecPS, form.tbxVerifysecPS}
                                                           box.Text = newPassword
                                                       Next
                                                       Harness.Click(form, "cmdChangePS")
                                                       form.Close()
                                                   End Sub))
                Return True
            End Function
        Try
            Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuDB_Passwords"))
        Finally
            Harness.OnDialog = Nothing
        End Try
        ' A copy, so a later Clear does not empty the caller's list.
        Return New List(Of String)(Harness.Dialogs)
    End Function

    <Fact>
    Public Sub BackupNowCopiesBothFilesAndRecordsTheirPasswords()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim made As String() = BackUp()
        Assert.Equal(2, made.Length)
        ' Date and time as digit groups joined by dashes, then the storage name. The pattern does
        ' not fix the day and month order.
        Assert.Matches("^\d\d-\d\d-\d{4} \d\d-\d\d-\d\d Main Storage\.mdb$", made(0))
        Assert.Matches("^\d\d-\d\d-\d{4} \d\d-\d\d-\d\d Security Storage\.mdb$", made(1))
        ' Backup Now records each password under the bare file name.
        Assert.Equal(Setting(3), Sql(SubMain.ConfigDBConn, "SELECT DBPassword FROM BACKUP_PASSWORDS WHERE DBFileName = ?", made(0)))
        Assert.Equal(Setting(2), Sql(SubMain.ConfigDBConn, "SELECT DBPassword FROM BACKUP_PASSWORDS WHERE DBFileName = ?", made(1)))
        ' Opening with key 3's password shows the copy kept the main file's password.
        Assert.Null(OpenWith(IO.Path.Combine(Setting(6), made(0)), Setting(3)))
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBackedUpDataAndKeepsTheCurrentFile()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' One row is inserted before the backup and one after, so a restore should bring back the
        ' first and drop the second.
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME) VALUES ('Test', 'BackedUp1')")
        Dim saved As String = BackUp()(0)
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME) VALUES ('Test', 'NotBackedUp1')")
        ' Files in "Old Databases" under key 1's folder; the restore must add exactly one, the
        ' replaced current file.
        Dim old As String = IO.Path.Combine(Setting(1), "Old Databases"), kept As Integer = IO.Directory.GetFiles(old).Length
        Harness.Dialogs.Clear()
        Restore(saved)
        Assert.Contains("Main database restored to selected date and time", Harness.Dialogs)
        Assert.Equal(1L, Customers("BackedUp1"))
        Assert.Equal(0L, Customers("NotBackedUp1"))
        Assert.Equal(kept + 1, IO.Directory.GetFiles(old).Length)
        Dim other As String = IO.Path.Combine(Setting(6), "Other.mdb")
        ' An empty file is not a backup the program made. Restoring it must show the balloon and
        ' no "Error:" dialog, and Finally deletes the file even if Restore throws.
        IO.File.WriteAllText(other, "")
        Harness.Dialogs.Clear()
        Try
            Restore("Other.mdb")
        Finally
            IO.File.Delete(other)
        End Try
        Assert.Equal("Please select a valid backup created by video junky", SalesSteps.Balloon())
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
    End Sub

    <Fact>
    Public Sub CompactAndRepairKeepsTheDataAndReopensTheConnections()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME) VALUES ('Test', 'Compacted1')")
        Harness.Dialogs.Clear()
        ' "Completed" is the window title the form shows when it is done.
        Assert.Equal("Completed", CompactAndRepair())
        Assert.DoesNotContain(Harness.Dialogs, Function(d) d.StartsWith("Error:"))
        Assert.Equal(1L, Customers("Compacted1"))
        ' NotNull means opening with an empty password fails, so the file still has a password
        ' after compacting.
        Assert.NotNull(OpenWith(Setting(10), ""))
    End Sub

    ''' <summary>A backup made by Backup Now records its password under its file name, one made by Compact &amp; Repair under its full path.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub CompactingASelectedBackupShrinksItAndKeepsItsData(ByVal madeByCompactAndRepair As Boolean)
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim surname As String = "Compacted" & If(madeByCompactAndRepair, "3", "2")
        ' A 500,000-character comment is written and then cleared, leaving space that compacting
        ' can reclaim. The surname differs per case so each run counts only its own row.
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME, CUST_COMMENTS) VALUES ('Test', ?, ?)", surname, New String("x"c, 500000))
        Sql(SubMain.VJDBConn, "UPDATE VJ_CUSTOMERS SET CUST_COMMENTS = NULL WHERE CUST_SURNAME = ?", surname)
        Dim saved As String = BackUp(madeByCompactAndRepair)(0) ' the main file's name sorts before the security file's
        Dim file As String = IO.Path.Combine(Setting(6), saved), size As Long = New IO.FileInfo(file).Length
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuDB_BackupNow")
                        Dim form As frmDB_Backup = Harness.OpenForm(Of frmDB_Backup)()
                        form.lstviewLastBackups.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = saved).Selected = True
                        ' The second context-menu item is clicked on the selected row; the balloon
                        ' checked below shows it ran.
                        form.cntxtMnu_BackupGrid.MenuItems(1).PerformClick()
                        form.Dispose()
                    End Sub)
        Assert.Equal("Compacted Successfully!", SalesSteps.Balloon())
        Assert.True(New IO.FileInfo(file).Length < size, "the backup is smaller")
        ' The compacted file must still open with key 3's password and hold the row.
        Using backup As Common.DbConnection = Connection(file, Setting(3))
            backup.Open()
            Assert.Equal(1L, CLng(Sql(backup, "SELECT COUNT(*) FROM VJ_CUSTOMERS WHERE CUST_SURNAME = ?", surname)))
        End Using
    End Sub

    <Fact>
    Public Sub TextIsStoredAsTypedAndALeftAmountBoxAsANumber()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' ID number "Payer2" lets the search below find this customer at Items(0).
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CUSTOMERS (CUST_NAME, CUST_SURNAME, CUST_ADDRESS, CUST_ID_NO, ACC_BAL, ACC_STATUS) VALUES ('Test', 'Payer2', '1 Road', 'Payer2', 0, 1)")
        Sql(SubMain.VJDBConn, "INSERT INTO VJ_CONTRACT_PLANS (PLAN_NAME) VALUES ('Plan Typed')")
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuProd_AddSuppliers")
                        Dim supplier As frmProd_Add_Supplier = Harness.OpenForm(Of frmProd_Add_Supplier)()
                        supplier.tbxSuppName.Text = "Typed Supplier"
                        ' A value shaped like a date or a sum; the check after the run expects it
                        ' stored unchanged as text.
                        supplier.tbxPhone.Text = "12-6-24"
                        Harness.Click(supplier, "cmdSave")
                        supplier.Dispose()
                        Harness.Click(SubMain.MainForm, "mnuCust_NewContPayment")
                        Dim find As frmFindCustomer = Harness.OpenForm(Of frmFindCustomer)()
                        find.tbxSearchValue.Text = "Payer2"
                        Harness.Click(find, "cmdSearch")
                        find.lstviewCustomers.Items(0).Selected = True
                        Harness.Click(find, "cmdOK")
                        Dim payment As frmContractPayment = Harness.OpenForm(Of frmContractPayment)()
                        payment.cmbPlanName.SelectedIndex = payment.cmbPlanName.FindStringExact("Plan Typed")
                        payment.tbxAmount.Text = "150"
                        ' Raising Validating stands in for focus leaving the box, which reformats
                        ' "150" as "£150.00". The saved AMOUNT_PAID is still summed as 150.
                        SalesSteps.Raise(payment.tbxAmount, "Validating", New ComponentModel.CancelEventArgs) ' leaving the box
                        Assert.Equal("£150.00", payment.tbxAmount.Text)
                        Harness.Click(payment, "cmdSave")
                        payment.Dispose()
                    End Sub)
        Assert.Equal("12-6-24", Sql(SubMain.VJDBConn, "SELECT PHONE FROM VJ_PROD_SUPPLIERS WHERE NAME = 'Typed Supplier'"))
        Assert.Equal(150.0, CDbl(Sql(SubMain.VJDBConn, "SELECT Sum(AMOUNT_PAID) FROM VJ_CONTRACT_PAYMENT_TRANS WHERE PLAN_NAME = 'Plan Typed'")))
    End Sub

    <Fact>
    Public Sub ChangedPasswordsOpenTheFilesAndTheOldOnesAreRefused()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        ' Key 3's value is taken as the current password of both files.
        Dim old As String = Setting(3)
        Try
            Assert.DoesNotContain(ChangePasswords(old, "Changed1"), Function(d) d.StartsWith("Error:"))
            Assert.Equal("Changed1", Setting(3))
            Assert.Equal("Changed1", Setting(2))
            ' Each file must open with the new password and refuse the old one with the provider's
            ' "Not a valid password." message.
            For Each file As String In {Setting(10), Setting(11)}
                Assert.Null(OpenWith(file, "Changed1"))
                Assert.StartsWith("Not a valid password.", OpenWith(file, old))
            Next
            ' A query on the program's own connection after the change shows it still works.
            Assert.Equal(0L, Customers("Nobody"))
        Finally
            ' Finally puts the old password back for later tests, and the check after it confirms
            ' the main file opens with it.
            ChangePasswords("Changed1", old)
        End Try
        Assert.Null(OpenWith(Setting(10), old))
    End Sub

    <Fact>
    Public Sub AWrongOldPasswordChangesNothing()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim old As String = Setting(3)
        ' A wrong old password shows the error dialog, while the setting and the file keep the old
        ' password.
        Assert.Contains("Error: ChangeDBPassword: Not a valid password.", ChangePasswords("wrong", "Changed2"))
        Assert.Equal(old, Setting(3))
        Assert.Null(OpenWith(Setting(10), old))
    End Sub
End Class
