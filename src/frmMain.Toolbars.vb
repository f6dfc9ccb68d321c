' Handles the main MDI window's toolbar and menu commands, most of which open a child or modal
' form. A typical handler calls SubMain.WaitCursor, builds the form, sets MdiParent to MainForm,
' sets its properties and shows it. Several handlers also call SubMain.RestoreCursor in a Finally
' block. Some forms share fields (SearchCust, Options, NewRentalItem, BackupDB, MainPage) so other
' code can reach the open instance. Settings are read through clsConfigSettingClass from config
' files next to the executable. Timer1 keeps a status-bar clock current, and the dock menu items
' move cmdbarSideBar to an edge of the form.
Option Explicit On 
Option Strict On

Imports NETXP.Controls
Imports NETXP.Controls.Bars
Imports MACTrackBarLib
Imports WMPLib
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Declare new objects of all the important forms
    'Declare a system wide major variables

    'This variable will allow the identify customer dialog from being open multiple times at once

#Region " Designer Stuff "

#End Region

#Region "New xxx Transactions"
    ''' <summary>
    ''' Opens a blank customer form and steps MainForm.Progressbar through 25, 50, 75 and 100 while
    ''' it sets the form up.
    ''' </summary>
    Private Sub cmdbarNewCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarNewCust.Click

        Call SubMain.WaitCursor()
        Try
            MainForm.Progressbar.Value = 25
            Dim NewCust As New frmCustomers_Add
            With NewCust
                .MdiParent = MainForm
                .Show()
                'Make sure there is no new image of the customers photo when the form first loads
                NewCustPhoto = ""
                ' The count is read after MdiParent is set, so it includes the new form. With two
                ' children already open, FormNum becomes "3".
                .FormNum = CStr(MainForm.MdiChildren.Length)
                MainForm.Progressbar.Value = 50
                .Text = "New Customer"  'Change the forms title to new customer so that no confusion is made
                'Set the customer photo to be the default NoCustPhoto.bmp since we are adding a new
                'customer
                .picCustPhoto.Image = ImgNoCustPhoto.Image
                'Load a list of the available contract types that the system provides
                .LoadContractPlans()
                'Load the list of customer types that are to be used in allocating percentage discounts
                'to customers
                .LoadCustomerTypes()
                MainForm.Progressbar.Value = 75
                'Automatically activate the person's account so that he/she may have access to the Video Junky Store
                'right away
                Dim VJSettings As New clsConfigSettingClass

                ' The config file is expected in the application's startup folder. Its IDChars and
                ' AutoActivateAccount values must convert to Integer and Boolean. If either does
                ' not, the exception is swallowed and the rest of the setup is skipped, but the
                ' form stays open.
                VJSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
                .tbxIDNo.MaxLength = CInt(VJSettings.MyGet("IDChars"))

                .chbActivate_Acc.Checked = CBool(VJSettings.MyGet("AutoActivateAccount"))

                MainForm.Progressbar.Value = 100
            End With
        Catch ex As Exception

        End Try
        ' This runs after the Try block, so the progress bar is reset whether the setup finished
        ' or failed partway.
        MainForm.Progressbar.Value = 0
    End Sub

    ''' <summary>
    ''' Reuses the shared SearchCust field. TransType is the string tag the search form is given;
    ''' the rental handler passes "NewRental_Trans" to the same property.
    ''' </summary>
    Private Sub cmdbarNewReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarNewReservation.Click
        Call SubMain.WaitCursor()
        Try
            SearchCust = New frmFindCustomer
            With SearchCust
                .TransType = "NewReservation"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdbarNewRentalTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarNewRentalTrans.Click
        Call SubMain.WaitCursor()
        Try
            '-check to see if the user wants to use a fingerprint scanner to identify the customers
            Dim FP_Settings As New clsConfigSettingClass
            ' The fingerprint options are kept in a separate config file in the same startup
            ' folder.
            FP_Settings.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"
            With FP_Settings
                ' If this setting cannot be converted to a Boolean, neither customer dialog opens
                ' and the Catch below reports the error.
                If CBool(.MyGet("UseFPIdentification")) = True Then
                    ' This handler only ever sets the flag to True. While it stays True, every
                    ' later click shows this error instead of opening a second identify dialog.
                    If Me.IdentifyCustDialogisOpen = True Then
                        MessageBox.Show("The fingerprint identity dialog is already open", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        'Use the dialog that allows one to captures a registered users fingerprints and identifies the user
                        Dim FPIdentifyDialog As New frmFP_IdentifyCustomer

                        With FPIdentifyDialog
                            .MdiParent = MainForm
                            .TransType = "NewRental_Trans"
                            .Show()
                        End With
                        'The the variable to show that the idenify customer dialog is open
                        Me.IdentifyCustDialogisOpen = True
                    End If
                Else
                    'Use the normal search for customer dialog
                    SearchCust = New frmFindCustomer
                    With SearchCust
                        .TransType = "NewRental_Trans"
                        .MdiParent = MainForm
                        .Show()
                    End With
                End If
            End With
        Catch ex As Exception
            ' Unlike the other New handlers, a failure here is reported through AppErrors rather
            ' than silently discarded.
            AppErrors(ex.Message, ex.Source, "New Rental", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are discarded here and no RestoreCursor call follows. The same holds for the new-sale
    ''' handler below.
    ''' </summary>
    Private Sub cmdbarNewReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarNewReturn.Click
        Call SubMain.WaitCursor()
        Try
            Dim NewReturn As New frmRental_Trans_FastReturns

            NewReturn.MdiParent = MainForm
            NewReturn.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdbarNewSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarNewSale.Click
        Call SubMain.WaitCursor()
        Try
            Dim NewSale As New frmProdSales_NewTrans

            NewSale.MdiParent = MainForm
            NewSale.Show()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Each tick writes the current date and time in FormatDateTime's default general format.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            sbpDateTime.Text = "Current Date & Time: " & FormatDateTime(Now())
        Catch ex As Exception
            ' Stops the timer on the first failure so the error is not raised again on every tick.
            Timer1.Enabled = False
        End Try
    End Sub


    ''' <summary>
    ''' When docked at the bottom, the bar is given a wide, 60-pixel-high size and has its gripper
    ''' hidden.
    ''' </summary>
    Private Sub mnuDockBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDockBottom.Click
        Call SubMain.WaitCursor()

        cmdbarSideBar.Dock = DockStyle.Bottom
        mnuDockBottom.Checked = True
        cmdbarSideBar.ShowGripper = False
        cmdbarSideBar.Size = New Size(1000, 60)
    End Sub

    ''' <summary>
    ''' When docked at the left, the bar is given the transposed 60-by-1000 size and has its gripper
    ''' shown again.
    ''' </summary>
    Private Sub mnuDockLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDockLeft.Click
        Call SubMain.WaitCursor()

        cmdbarSideBar.Dock = DockStyle.Left
        mnuDockLeft.Checked = True
        cmdbarSideBar.ShowGripper = True
        cmdbarSideBar.Size = New Size(60, 1000)
    End Sub

    ''' <summary>
    ''' Only Dock is changed here, so gripper, size and checked state keep whatever an earlier
    ''' docking command set. The Top handler below behaves the same way.
    ''' </summary>
    Private Sub mnuDockright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDockright.Click
        Call SubMain.WaitCursor()

        cmdbarSideBar.Dock = DockStyle.Right

    End Sub

    Private Sub mnuDockTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDockTop.Click
        Call SubMain.WaitCursor()

        cmdbarSideBar.Dock = DockStyle.Top
    End Sub

    ''' <summary>
    ''' Reshows the main page, creating a new one only after the previous instance was disposed.
    ''' MainPage must already hold a form object for the IsDisposed test to run.
    ''' </summary>
    Private Sub cmdHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SubMain.WaitCursor()
        Try
            'Check if the main page has been disposed
            If MainPage.IsDisposed = True Then
                'Open the disposed main page form
                MainPage = New frmMainPage
                MainPage.MdiParent = MainForm
                MainPage.WindowState = FormWindowState.Normal
                ' A recreated page is 70 pixels narrower and 120 pixels shorter than the main
                ' window. For a 1024x768 main window it becomes 954x648.
                MainPage.Size = New Size(CInt(MainForm.Size.Width.ToString) - 70, CInt(MainForm.Size.Height.ToString) - 120)
            End If
            MainPage.Show()
        Catch ex As Exception
            'Handle any error that may occur
        Finally
            ' Runs on success and failure alike, so the cursor set at the start is always handed
            ' back.
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdLockVJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLockVJ.Click

        Call SubMain.WaitCursor()
        Try
            Dim LockVJ As New frmLockVJ

            With LockVJ
                .ShowInTaskbar = False
                'Since the dialog is used only once (a single instance in Windows Forms), we use .showdialog 
                .ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' explicitly once the modal call returns.
                .Dispose()
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub

    Private Sub cmdOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTools.Click
        Call SubMain.WaitCursor()
        Try
            ' The shared Options field is replaced on each click and disposed once the modal
            ' dialog closes.
            Options = New frmOptions
            Options.ShowDialog()
            Options.Dispose()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Opening Options", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdSwitchUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSwitchUser.Click
        Call SubMain.WaitCursor()
        Try
            ' The dialog is stored on SubMain.SwitchUser, so other code can reach it while it is
            ' open modally.
            SubMain.SwitchUser = New frmSecurity_SelectUser
            SubMain.SwitchUser.ShowDialog()
            SubMain.SwitchUser.Dispose()
        Catch ex As Exception

        Finally
            SubMain.RestoreCursor()
        End Try

    End Sub

    Private Sub cmdNewRentalItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewRentalItem.Click
        Call SubMain.WaitCursor()
        Try
            NewRentalItem = New frmRentals_Add_Item
            With NewRentalItem
                ' Both totals start at zero in the current culture's currency format, for example
                ' "$0.00" under en-US. Categories and rental types are loaded before the form is
                ' shown.
                .tbxCostPrice.Text = FormatCurrency(0)
                .tbxTotalIncome.Text = FormatCurrency(0)
                .GetCategories()
                .LoadRentalTypeList()
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdBulkReturns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBulkReturns.Click
        Call SubMain.WaitCursor()
        Try
            Dim NewRentItemReturn As New frmRental_Trans_BulkReturns
            NewRentItemReturn.MdiParent = MainForm
            NewRentItemReturn.Show()

        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdWinCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinCalc.Click
        Call SubMain.WaitCursor()
        Try
            ' Starts the system calculator by executable name. A failure to launch it is reported
            ' through AppErrors.
            Process.Start("calc.exe")
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Opening Calculator", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdBackupDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupDB.Click
        Call SubMain.WaitCursor()
        Try
            ' The backup form is kept in the shared BackupDB field rather than a local variable.
            BackupDB = New frmDB_Backup
            BackupDB.MdiParent = MainForm
            BackupDB.Show()
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdReportManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReportManager.Click
        Call SubMain.WaitCursor()
        Try
            Dim ReportManager As New frmReportManager

            With ReportManager
                ' The report manager is kept off the taskbar and hosted as an MDI child.
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdPlayTrailers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayTrailers.Click
        Call SubMain.WaitCursor()
        Try
            Dim TrailerFinder As New frmTrailerFinder

            With TrailerFinder
                .MdiParent = MainForm
                .Show()
                ' Both state changes run after Show, so the finder ends up maximized inside the
                ' MDI area whatever state it loaded in.
                .WindowState = FormWindowState.Normal
                .WindowState = FormWindowState.Maximized
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub TopcmdSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopcmdSendSMS.Click
        Call SubMain.WaitCursor()
        Try
            ' The SMS forms are created fresh on every click, so repeated clicks open multiple
            ' instances.
            Dim Send_SMS As New frmSMS_Generator
            With Send_SMS
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub TopcmdReceiveSMSs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopcmdReceiveSMSs.Click
        Call SubMain.WaitCursor()
        Try
            Dim ReceivedSMS As New frmSMS_ReceivcedSMSs

            With ReceivedSMS
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception

        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub TopcmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopcmdHelp.Click
        Call SubMain.WaitCursor()
        Try
            ' Opens the compiled help file from the startup folder with whatever program the shell
            ' associates with .chm files.
            Process.Start(Application.StartupPath & "\Video Junky Help.chm")
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Running Help", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

#Region "System Tray Code"
    '*****************************************

    Private Sub LoadTrayIcon()
        ' The tray icon reuses the main form's icon. Setting Visible is what makes it appear in
        ' the notification area.
        With TrayIcon
            .Icon = Me.Icon
            .Text = "Video Junky"
            .Visible = True
        End With
    End Sub
#End Region

#Region "Various Public Subs"
    ''' <summary>
    ''' Reads the ShowUserPhoto setting, checks or unchecks the menu item and shows or hides the
    ''' user photo panel to match. This method has no Catch, so a value that does not convert to
    ''' Boolean throws back to its caller.
    ''' </summary>
    Private Sub LoadSettings()
        'Load saved settings from config file
        Dim VJSettings As New clsConfigSettingClass
        VJSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
        With VJSettings
            'Determine wether to show the current logged on user (by displaying his/her photo)
            mnuView_ShowLoggedOnUser.Checked = CBool(.MyGet("ShowUserPhoto"))
            ' The panel's visibility follows the menu check in both branches, so the two always
            ' agree after loading.
            If mnuView_ShowLoggedOnUser.Checked = True Then
                pnlSysUser.Visible = True
                mnuView_ShowLoggedOnUser.Checked = True
            Else
                pnlSysUser.Visible = False
                mnuView_ShowLoggedOnUser.Checked = False
            End If
        End With
    End Sub


#End Region
End Class
