Imports System.IO

<Collection("Program")>
Public Class UsersTests

    ''' <summary>Tools > Create User: a user named name (surname Tester) with the general and customer permissions only.</summary>
    Private Shared Sub NewUser(ByVal name As String, ByVal password As String)
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_CreateUser")
                        Dim form As frmUsers_CreateUser = Harness.OpenForm(Of frmUsers_CreateUser)()
                        form.tbxUsername.Text = name
                        form.tbxPassword.Text = password
                        form.tbxName.Text = name
                        form.tbxSurname.Text = "Tester"
                        Harness.Click(form, "mnuGen_SelectAll")
                        Harness.Click(form, "mnuCust_SelectAll")
                        Harness.Click(form, "cmdSave")
                        form.Dispose()
                    End Sub)
    End Sub

    ''' <summary>Picks the user in a log-in window, types the password and logs in.</summary>
    Private Shared Sub PickAndLogIn(ByVal window As frmSecurity_SelectUser, ByVal user As String, ByVal password As String)
        For Each item As ListViewItem In window.lstviewUsers.Items
            ' Assigning the comparison to Selected clears every other row as it selects the row
            ' whose second column equals the user, so a row left selected by an earlier action
            ' cannot be the one opened.
            item.Selected = (item.SubItems(1).Text = user)
        Next
        ' The double-click must come after the selection loop, because it acts on whichever row is
        ' selected at that moment; the password box is filled only afterwards.
        Harness.Click(window, "lstviewUsers", "DoubleClick")
        window.tbxPassWord.Text = password
        Harness.Click(window, "cmdLogin")
    End Sub

    ''' <summary>File > Lock, then types each password and clicks Login; returns whether the lock stayed shown after each.</summary>
    Private Shared Function LockAndType(ByVal ParamArray passwords() As String) As Boolean()
        ' Holds one entry per typed password, in order; its count is also the index of the next
        ' password to type.
        Dim stillLocked As New List(Of Boolean)
        ' Set while a queued Login click has not yet run, so repeated calls of the dialog handler
        ' in that gap do nothing.
        Dim busy As Boolean
        ' The handler claims only frmLockVJ windows; any other form gets False and is left to the
        ' harness.
        Harness.OnDialog = Function(f)
                               Dim lock As frmLockVJ = TryCast(f, frmLockVJ)
                               If lock Is Nothing Then Return False
                               ' Claims the lock without typing again while the previous click is
                               ' still pending, which keeps the count and the passwords aligned.
                               If busy Then Return True
                               ' When every password has been tried, closing the lock ends the
                               ' loop. With no passwords this happens on the first call.
                               If stillLocked.Count = passwords.Length Then lock.Close() : Return True
                               busy = True
                               lock.tbxPassword.Text = passwords(stillLocked.Count)
                               ' BeginInvoke queues the click, so the handler returns first; the
                               ' click then runs on the lock's thread, and Visible is read only
                               ' after Login has been handled.
                               lock.BeginInvoke(New MethodInvoker(Sub()
                                                                      Harness.Click(lock, "cmdLogin")
                                                                      stillLocked.Add(lock.Visible)
                                                                      busy = False
                                                                  End Sub))
                               Return True
                           End Function
        Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuFile_LockVJ"))
        ' Cleared so later steps in the same test are not intercepted by this handler.
        Harness.OnDialog = Nothing
        Return stillLocked.ToArray
    End Function

    <Fact>
    Public Sub CreateUserSavesHisPermissionsAndHeSeesOnlyTheirMenus()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        NewUser("Cathy", "cathypw")
        ' The password is part of the WHERE clause, so a user saved with a different password
        ' gives no id and the permission queries below fail.
        Dim id As Object = Sql(SubMain.SecurityDBConn, "SELECT UserID FROM Security WHERE UserName = ? AND Password = 'cathypw'", "Cathy")
        ' NewUser selected only the general and customer groups, so the customer flag is set and
        ' the rental flag is not.
        Assert.True(CBool(Sql(SubMain.SecurityDBConn, "SELECT CreateCust FROM User_Permissions WHERE UserID = ?", id)))
        Assert.False(CBool(Sql(SubMain.SecurityDBConn, "SELECT CreateRental FROM User_Permissions WHERE UserID = ?", id)))
        ' Checks that creating the user showed no message box.
        Assert.Empty(Harness.Dialogs)
        Steps.LogIn("Cathy", "cathypw")
        ' The logged-in user's menus follow the saved rows: customers enabled, rentals and user
        ' creation disabled.
        Harness.Run(Sub()
                        Assert.Contains("Cathy Tester", SubMain.MainForm.sbpAppUser.Text)
                        Assert.True(SubMain.MainForm.mnuAddCustomer.Enabled)
                        Assert.False(SubMain.MainForm.mnuRentals_NewRentalItem.Enabled)
                        Assert.False(SubMain.MainForm.mnuTools_CreateUser.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub CreateUserRefusesAnEmptyNameOrSurname()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuTools_CreateUser")
                        Dim form As frmUsers_CreateUser = Harness.OpenForm(Of frmUsers_CreateUser)()
                        form.tbxUsername.Text = "Nameless"
                        form.tbxPassword.Text = "pw"
                        form.tbxSurname.Text = "Tester"
                        ' This first save has an empty name; the second has a name but an empty
                        ' surname. Both must be refused.
                        Harness.Click(form, "cmdSave")
                        form.tbxName.Text = "Nameless"
                        form.tbxSurname.Text = ""
                        Harness.Click(form, "cmdSave")
                        ' Save stays enabled after the refusals, so the form is still usable for a
                        ' correction.
                        Assert.True(form.cmdSave.Enabled)
                        form.Dispose()
                    End Sub)
        ' No row was written for either attempt, and no message box explained the refusals either.
        Assert.Equal(0L, CLng(Sql(SubMain.SecurityDBConn, "SELECT COUNT(*) FROM Security WHERE UserName = ?", "Nameless")))
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub SwitchUserLogsTheOtherUserInWithHisPermissions()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewUser("Sam", "sampw")
        Harness.Dialogs.Clear()
        ' Answers the user picker that Switch User opens by choosing Sam and logging in; other
        ' forms get False.
        Harness.OnDialog = Function(f)
                               If Not TypeOf f Is frmSecurity_SelectUser Then Return False
                               PickAndLogIn(f, "Sam", "sampw")
                               Return True
                           End Function
        Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuSwitchUser"))
        Harness.OnDialog = Nothing
        Harness.Run(Sub()
                        Assert.Contains("Sam Tester", SubMain.MainForm.sbpAppUser.Text)
                        Assert.False(SubMain.MainForm.mnuTools_CreateUser.Enabled)
                    End Sub)
        Assert.Empty(Harness.Dialogs)
    End Sub

    <Fact>
    Public Sub AUserWithoutAPermissionRowKeepsNoneOfThePreviousUsersPermissions()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewUser("Nora", "norapw")
        ' Removes the permission row of the highest UserID, which is taken to be Nora, who was
        ' created just before.
        Sql(SubMain.SecurityDBConn, "DELETE FROM User_Permissions WHERE UserID = (SELECT MAX(UserID) FROM Security)")
        Harness.Dialogs.Clear()
        Steps.LogIn("Nora", "norapw")
        ' User creation stays disabled even though the seeded user, logged in before, could use
        ' it.
        Harness.Run(Sub() Assert.False(SubMain.MainForm.mnuTools_CreateUser.Enabled))
        Assert.Equal({"There are no permissions assigned to this user. Please assign permissions."}, Harness.Dialogs.ToArray)
    End Sub

    <Fact>
    Public Sub ChangedPasswordIsStoredAndTheOldOneNoLongerLogsIn()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewUser("Pat", "oldpw")
        ' The window returned by this log-in, made without a password, is reused below to fill the
        ' change-password fields.
        Dim window As frmSecurity_SelectUser = Steps.LogIn("Pat", "")
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        window.tbxPassWord.Text = "oldpw"
                        window.chbChangePassword.Checked = True
                        window.tbxNewPassword.Text = "newpw"
                        window.tbxConfirmNewPassword.Text = "newpw"
                        Harness.Click(window, "cmdLogin")
                        ' A successful log-in with a change hides the picker.
                        Assert.False(window.Visible)
                    End Sub)
        Assert.Equal({"Your password has been changed."}, Harness.Dialogs.ToArray)
        ' The lock opens at the first try with the new password, so a single False is expected.
        Assert.Equal({False}, LockAndType("newpw"))
        ' The stored value is compared as plain text with the new password.
        Assert.Equal("newpw", Sql(SubMain.SecurityDBConn, "SELECT Password FROM Security WHERE UserName = ?", "Pat"))
        window = Steps.LogIn("Pat", "oldpw")
        Harness.Run(Sub()
                        ' Logging in with the old password shows the stop picture and leaves the
                        ' window open.
                        Assert.True(window.picStop.Visible)
                        ' Gathers the label texts of every BlendPanel in all open forms, where the
                        ' incorrect-password note is shown.
                        Dim notes = From f In Application.OpenForms.Cast(Of Form)() From p In f.Controls.OfType(Of VbPowerPack.BlendPanel)()
                                    From l In p.Controls.OfType(Of Label)() Select l.Text
                        Assert.Contains(notes, Function(t) t.StartsWith("Video Junky: Incorrect Password"))
                        Assert.DoesNotContain(notes, Function(t) t.Contains("oldpw")) ' the typed password is not shown
                        window.Dispose()
                    End Sub)
        Steps.LogIn("Pat", "newpw")
        Harness.Run(Sub() Assert.Contains("Pat Tester", SubMain.MainForm.sbpAppUser.Text))
    End Sub

    <Fact>
    Public Sub LockOpensOnlyWithTheLoggedInUsersPassword()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        ' The first try types "wrong"; the lock stays shown, so True is recorded. The second try
        ' types the real password; the lock hides, so False is recorded. Then the count reaches
        ' two and the handler closes the lock.
        Assert.Equal({True, False}, LockAndType("wrong", Steps.SeededPassword))
        ' Only the wrong attempt shows a message box.
        Assert.Equal({"VJ User, Password Incorrect! Please enter your password"}, Harness.Dialogs.ToArray)
    End Sub

    <Fact>
    Public Sub EditUserChangesDetailsAndPermissionsAndDeleteRemovesHim()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        NewUser("Eddie", "eddiepw")
        Harness.Dialogs.Clear()
        ' Shared by both edit rounds below. It clicks menus, so it is called only inside
        ' Harness.Run.
        Dim openEdit As Func(Of frmUsers_EditUserInfo) =
            Function()
                Harness.Click(SubMain.MainForm, "mnuTools_ViewEditUsers")
                Dim pick As frmSecurity_SelectUser2 = Harness.OpenForm(Of frmSecurity_SelectUser2)()
                For Each item As ListViewItem In pick.lstviewUsers.Items
                    item.Selected = (item.SubItems(1).Text = "Eddie")
                Next
                Harness.Click(pick, "cmdOK")
                Return Harness.OpenForm(Of frmUsers_EditUserInfo)()
            End Function
        Harness.Run(Sub()
                        Dim edit As frmUsers_EditUserInfo = openEdit()
                        Assert.Equal("Eddie", edit.tbxName.Text)
                        ' Set because NewUser selected the customer group for Eddie.
                        Assert.True(edit.chbCreateCust.Checked)
                        edit.tbxSurname.Text = "Edited"
                        ' Swaps the groups: customer flags cleared, rental flags set, then saved
                        ' together with the new surname.
                        Harness.Click(edit, "mnuCust_unSelectAll")
                        Harness.Click(edit, "mnuRentals_SelectAll")
                        Harness.Click(edit, "cmdSave")
                        edit.Dispose()
                    End Sub)
        ' Filtering on the new surname also proves the surname edit was saved.
        Dim id As Object = Sql(SubMain.SecurityDBConn, "SELECT UserID FROM Security WHERE UserName = ? AND Surname = 'Edited'", "Eddie")
        Assert.False(CBool(Sql(SubMain.SecurityDBConn, "SELECT CreateCust FROM User_Permissions WHERE UserID = ?", id)))
        Assert.True(CBool(Sql(SubMain.SecurityDBConn, "SELECT CreateRental FROM User_Permissions WHERE UserID = ?", id)))
        Harness.Run(Sub()
                        Dim edit As frmUsers_EditUserInfo = openEdit()
                        ' The confirmation box recorded below is answered during this click, and
                        ' the edit form is disposed afterwards.
                        Harness.Click(edit, "cmdDeleteUser")
                        Assert.True(edit.IsDisposed)
                    End Sub)
        Assert.Equal(0L, CLng(Sql(SubMain.SecurityDBConn, "SELECT COUNT(*) FROM Security WHERE UserName = ?", "Eddie")))
        ' The confirmation comes first, then the result, which includes the username and the full
        ' name after the edit.
        Assert.Equal({"Are you sure you want to delete this user?", "Eddie (Eddie Edited) has been deleted!"}, Harness.Dialogs.ToArray)
    End Sub

    <Fact>
    Public Sub EnterProductKeyRefusesAKeyNoLicenceHolds()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Dialogs.Clear()
        Harness.Run(Sub()
                        Harness.Click(SubMain.MainForm, "mnuHelp_EnterProductKey")
                        Dim form As frmProductValidity_EnterKey = Harness.OpenForm(Of frmProductValidity_EnterKey)()
                        ' Four filled groups make the Register button usable. This key is one no
                        ' licence holds.
                        form.tbxprodkey1.Text = "ABCD"
                        form.tbxprodkey2.Text = "EFGH"
                        form.tbxprodkey3.Text = "IJKL"
                        form.tbxprodkey4.Text = "MNOP"
                        Assert.True(form.cmdRegister.Visible)
                        Harness.Click(form, "cmdRegister")
                        ' A refused key leaves the form open, and only Close disposes it.
                        Assert.True(form.Visible)
                        Harness.Click(form, "cmdClose")
                        Assert.True(form.IsDisposed)
                    End Sub)
        Assert.Equal({"A problem was detected while trying to authenticate your product key."}, Harness.Dialogs.ToArray)
        Dim settings As New clsConfigSettingClass With {.DocumentName = Application.StartupPath & "\Video_Junky.config"}
        ' The config file next to the program still says "False" after the refusal.
        Assert.Equal("False", settings.MyGet("Registered"))
    End Sub

    <Fact>
    Public Sub ExitAsksToBackUpAndBacksUpBothDatabases()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim settings As New clsConfigSettingClass With {.DocumentName = Application.StartupPath & "\Video_Junky.config"}
        ' The backup folder comes from the config database. The snapshot taken next lets the new
        ' backup files be told apart from the existing ones.
        Dim folder As String = CStr(Sql(SubMain.ConfigDBConn, "SELECT KeyValue FROM CONFIG_SETTINGS WHERE KeyID = 6"))
        Dim before As String() = Directory.GetFiles(folder)
        Dim first As Form = Nothing
        Dim shaped As Boolean
        Harness.Dialogs.Clear()
        ' Handles shutdown windows only. The first one is recorded and its Exit click is queued;
        ' any later one means the program did not end and is closed.
        Harness.OnDialog = Function(f)
                               If Not TypeOf f Is frmshutdown Then Return False
                               If first Is Nothing Then
                                   first = f
                                   ' Records whether the first shutdown window had both a region
                                   ' and a background image.
                                   shaped = f.Region IsNot Nothing AndAlso f.BackgroundImage IsNot Nothing
                                   f.BeginInvoke(New MethodInvoker(Sub()
                                                                       Harness.Click(f, "cmdExit")
                                                                       f.Close() ' still open only if the program did not end
                                                                   End Sub))
                               ElseIf f IsNot first Then
                                   f.Close() ' a second shutdown window: the program did not end
                               End If
                               Return True
                           End Function
        ' Makes exit ask about a backup. The Finally block turns this off again even if the test
        ' fails.
        settings.MyPut("BackupOnExit", "True")
        Try
            Harness.Run(Sub() Harness.Click(SubMain.MainForm, "mnuExitApp"))
            ' Waits up to ten seconds for the program's UI thread to finish after the exit click.
            Assert.True(Harness.UIThread.Join(10000)) ' the program's message loop ended
        Finally
            Harness.OnDialog = Nothing
            settings.MyPut("BackupOnExit", "False")
        End Try
        Assert.True(shaped)
        Assert.True(SubMain.MainForm.IsDisposed)
        Assert.Equal({"Would you like to backup your database?"}, Harness.Dialogs.ToArray)
        ' Keeps only the file names added since the snapshot; exactly one copy of each database is
        ' expected.
        Dim copies As String() = Directory.GetFiles(folder).Except(before).Select(Function(p) Path.GetFileName(p)).ToArray
        Assert.Equal(2, copies.Length)
        Assert.Single(copies, Function(n) n.EndsWith(" Main Storage.mdb"))
        Assert.Single(copies, Function(n) n.EndsWith(" Security Storage.mdb"))
        ' The program ended on exit, so it is restarted before the config database is queried
        ' again.
        Harness.Start()
        For Each name As String In copies
            ' Each backup file must be listed in BACKUP_PASSWORDS with the expected password.
            Assert.Equal("vjdata", Sql(SubMain.ConfigDBConn, "SELECT DBPassword FROM BACKUP_PASSWORDS WHERE DBFileName = ?", name))
        Next
    End Sub
End Class
