''' <summary>
''' Checks start-up and log-in through the harness. Without a licence, Start shows the product
''' validity window and not the open page. A correct log-in hides the log-in window, enables the
''' menus and shows the user, while a wrong password leaves the window up with its stop picture. A
''' wrong database password is reported when connections open, and an empty fingerprint setting
''' makes the New Rental button report an error. Tests in the "Program" collection share the running
''' program and never run in parallel.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheProductValidityWindowWithoutALicence()
        Harness.Start()
        Harness.Run(Sub()
                        Assert.NotNull(Harness.OpenForm(Of frmProductValidity)())
                        Assert.Null(Harness.OpenForm(Of frmOpenPage)())
                    End Sub)
    End Sub

    <Fact>
    Public Sub LogInEnablesTheMenusAndShowsTheUser()
        Dim login As frmSecurity_SelectUser = Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Harness.Run(Sub()
                        Assert.False(login.Visible)
                        Assert.True(SubMain.MainForm.mnuFileMenu.Enabled)
                        Assert.True(SubMain.MainForm.cmdbarSideBar.Enabled)
                        Assert.Contains("VJ User", SubMain.MainForm.sbpAppUser.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim login As frmSecurity_SelectUser = Steps.LogIn(Steps.SeededUser, "not the password")
        Harness.Run(Sub()
                        Assert.True(login.Visible)
                        Assert.True(login.picStop.Visible)
                        login.Dispose()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AWrongDatabasePasswordInTheConfigDatabaseIsReported()
        Harness.Start()
        Harness.Run(Sub()
                        ' The password is kept so that the Finally block can put it back and
                        ' reopen the connections, leaving the program usable for later tests even
                        ' when OpenConnections throws.
                        Dim rightPassword As String = SubMain.GetConSet(3)
                        SubMain.SetConSet(3, "wrong")
                        SubMain.CloseConnections()
                        SubMain.OpenConfigDBConnection()
                        Harness.Dialogs.Clear()
                        Try
                            SubMain.OpenConnections()
                        Finally
                            SubMain.SetConSet(3, rightPassword)
                            SubMain.CloseConnections()
                            SubMain.OpenConfigDBConnection()
                        End Try
                        Assert.Contains("Error: Openning Connections: Not a valid password.", Harness.Dialogs)
                    End Sub)
    End Sub

    <Fact>
    Public Sub NewRentalButtonReportsAnUnreadableFingerprintSetting()
        Steps.LogIn(Steps.SeededUser, Steps.SeededPassword)
        Dim config As New clsConfigSettingClass With {.DocumentName = IO.Path.Combine(Application.StartupPath, "Video_Junky_FingerprintSettings.config")}
        Harness.Dialogs.Clear()
        ' An empty value is written where "True" or "False" is expected, which makes the New
        ' Rental button report an error; Finally restores "False".
        config.MyPut("UseFPIdentification", "")
        Try
            Harness.Run(Sub() Harness.Click(SubMain.MainForm, "cmdbarNewRentalTrans"))
        Finally
            config.MyPut("UseFPIdentification", "False")
        End Try
        Assert.Contains(Harness.Dialogs, Function(d) d.StartsWith("Error: New Rental:"))
    End Sub
End Class
