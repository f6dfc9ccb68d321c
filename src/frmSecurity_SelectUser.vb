#Region " Imports"

Imports System.IO
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows.Forms

#End Region

''' <summary>
''' Login form that lists every row of the Security table as a list-view user, then switches to a
''' password panel for the chosen user. On a correct password it can change the password, logs the
''' sign-on, and unlocks the main form with that user's picture and permissions. The list item
''' carries the user's data in its sub-items, which the later methods read by index.
''' </summary>
Public Class frmSecurity_SelectUser

#Region " Global Declarations "

    ''' <summary>
    ''' Set to True before every intended close, either after a successful login or via cmdClose, so
    ''' that the Closing handler does not treat the close as quitting the application.
    ''' </summary>
    Private Login As Boolean = False

    Private FirstName As String
    Private Surname As String
    ''' <summary>
    ''' Reused as a scratch value in LoadUsers to hold each row's picture path in turn.
    ''' </summary>
    Private Picture As String
    Private Username As String
    Private Password As String
    ''' <summary>
    ''' Copy of the selected user's photo shown in pic_CurrentUser; the old copy is disposed before
    ''' it is replaced.
    ''' </summary>
    Private m_Bitmap As Bitmap

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Form Event Code "

    Private Sub frmSecurity_SelectUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetColourScheme()
        LoadUsers()

    End Sub

    Private Sub frmSecurity_SelectUser_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing without logging in counts as quitting; if AppExiting is still False after
        ' ExitApp, the close is cancelled and the login form stays open.
        If Me.Login = False And Not AppExiting Then
            Call ExitApp()
            e.Cancel = Not AppExiting
        End If
    End Sub

#End Region

#Region " UDF's "

    ''' <summary>
    ''' The file is read into memory and then drawn onto a new bitmap, so the result depends on
    ''' neither the file nor the stream, and the intermediate bitmap can be disposed straight away.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load and store the image with the control.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()
        bm.Dispose()

        ' Display the new image.
        Me.pic_CurrentUser.Image = m_Bitmap
    End Sub

    ''' <summary>
    ''' Each row becomes one list item whose text is "Name Surname" (for example "Ann" and "Lee"
    ''' give "Ann Lee"). SubItems(0) is that text, so the appended columns land at 1 UserName, 2
    ''' Password, 3 Pic_Path and 4 UserID, and AuthorizeUser, LoginApp and UserSelected read them by
    ''' those indexes.
    ''' </summary>
    Private Sub LoadUsers()

        Try
            ' cmdClose is only useful when someone is already logged in, which is judged from the
            ' main form's status text.
            If SubMain.MainForm.sbpAppUser.Text = "No User Logged into Video Junky" Then
                cmdClose.Enabled = False
            Else
                cmdClose.Enabled = True
            End If

            Dim SQL As String
            ' Picture paths are stored relative to this folder and are joined by plain
            ' concatenation, so any separator has to be part of one of the two values.
            Dim StartUpPath As String = SubMain.GetConSet(1)
            OleDbDA_Security.SelectCommand.Connection = SecurityDBConn
            cmdCancel.Image = Me.ImgLst_ToolBar.Images.Item(0)
            tskFrameSelectUser.Size = New Size(545, 290)


            SQL = "SELECT * FROM Security"
            Dim da As OleDb.OleDbDataAdapter
            Dim dt As DataSet
            Dim txtCol As Integer
            Dim myImage As Image

            da = New OleDb.OleDbDataAdapter(SQL, SecurityDBConn)

            dt = New DataSet
            da.Fill(dt)

            If dt.Tables(0).Rows.Count > 0 Then
                For txtCol = 0 To dt.Tables(0).Rows.Count - 1
                    Me.lstviewUsers.LargeImageList = ImgLst_Users
                    Me.lstviewUsers.SmallImageList = ImgLst_Users

                    Me.lstviewUsers.Items.Add(dt.Tables(0).Rows(txtCol).Item("Name") & " " & _
                        dt.Tables(0).Rows(txtCol).Item("Surname"))

                    ' ImageIndex is set before the row's image is added, but the image list grows
                    ' in step with the rows, so row n ends up pointing at image n.
                    Me.lstviewUsers.Items(txtCol).ImageIndex = txtCol

                    Me.lstviewUsers.Items(txtCol).SubItems.Add(dt.Tables(0).Rows(txtCol).Item("UserName"))
                    Me.lstviewUsers.Items(txtCol).SubItems.Add(dt.Tables(0).Rows(txtCol).Item("Password"))
                    Me.lstviewUsers.Items(txtCol).SubItems.Add(SubMain.NullHelper(dt.Tables(0).Rows(txtCol).Item("Pic_Path")))
                    Me.lstviewUsers.Items(txtCol).SubItems.Add(dt.Tables(0).Rows(txtCol).Item("UserID"))


                    Picture = SubMain.NullHelper(dt.Tables(0).Rows(txtCol).Item("Pic_Path"))

                    If System.IO.File.Exists(StartUpPath & Picture) Then
                        ' Loading through a MemoryStream avoids keeping the picture file open.
                        myImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(StartUpPath & Picture)))
                    Else
                        ' When there is no picture file, the case-insensitive "VJ USER" name gets
                        ' its own built-in image and every other user gets the generic one.
                        If UCase(dt.Tables(0).Rows(txtCol).Item("UserName")) = "VJ USER" Then
                            myImage = Me.ImgVJUser.Image
                        Else
                            myImage = Me.imgNoUser.Image
                        End If
                    End If
                    Me.ImgLst_Users.Images.Add(myImage)
                Next
            End If

            Me.lstviewUsers.Select()
            ' With an empty Security table Items(0) throws, and the Catch reports it as a "Loading
            ' Users" error.
            Me.lstviewUsers.Items(0).Selected = True

        Catch ex As Exception
            SubMain.AppErrors(ex.Message.ToString, ex.Source.ToString, "Loading Users", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours are only applied when the config value is exactly "TRUE". FromHtml accepts forms
    ''' such as "#RRGGBB" or colour names, and an unreadable value throws into the Catch.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim clsConfig As New clsConfigSettingClass
            clsConfig.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then

                Dim c As Control

                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them keep theirs.
                For Each c In BlendPanel1.Controls
                    c.ForeColor = Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("FontColour"))
                Next

                ' A BlendDir value outside the four cases leaves the panel's existing blend in
                ' place.
                Select Case clsConfig.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' No return type is declared, so the Boolean comes back as Object. Check starts False, so an
    ''' empty box returns False with only the stop icon shown. Otherwise the box is compared
    ''' exactly, case included, with the selected item's password column, SubItems(2).
    ''' </summary>
    Private Function AuthorizeUser(ByVal Username As String, ByVal Password As String)
        Dim Check As Boolean
        If tbxPassWord.Text = "" Then
            picStop.Visible = True
            tbxPassWord.SelectAll()
        Else
            If tbxPassWord.Text <> Me.lstviewUsers.SelectedItems.Item(0).SubItems(2).Text Then
                picStop.Visible = True
                Check = False
                Me.NotificationWindow1.Notify("Video Junky: Incorrect Password" + vbNewLine + _
                                              "Please re-enter your password.")
                SubMain.BallonError("Video Junky", "Your Password is Incorrect, Please re-enter your password.", tbxPassWord)
            Else
                Check = True
            End If
        End If
        Return Check
    End Function

    Private Sub LoginApp()

        Try
            ' cmdLogin is disabled while the user list is showing, so the same call then just
            ' moves on to the password panel through UserSelected.
            If Me.cmdLogin.Enabled = True Then
                If AuthorizeUser(Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text, Me.tbxPassWord.Text) = True Then
                    If Me.chbChangePassword.Checked = True Then
                        ' A failed change, whether a mismatch or an error, stops the whole login
                        ' before anything is recorded or unlocked.
                        If Not ChangePassword(Me.lstviewUsers.SelectedItems.Item(0).SubItems(4).Text, _
                            Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text, Me.tbxNewPassword.Text, _
                            Me.tbxConfirmNewPassword.Text) Then Exit Sub
                    End If

                    SubMain.USName = Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text
                    ' The password kept for the session is the new one whenever a change was
                    ' requested.
                    SubMain.PSword = If(Me.chbChangePassword.Checked, Me.tbxNewPassword.Text, Me.tbxPassWord.Text)
                    Call RecordLogin(Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text, Me.lstviewUsers.SelectedItems.Item(0).Text, SystemInformation.ComputerName)
                    ' Must be set before Me.Close so the Closing handler lets the form close
                    ' instead of calling ExitApp.
                    Me.Login = True
                    SubMain.MainPage.WindowState = FormWindowState.Normal
                    ' The widths are turned into strings and then implicitly back into numbers.
                    ' For example, a 1024 x 768 main form gives a 954 x 648 main page.
                    SubMain.MainPage.Size = New Size(SubMain.MainForm.Size.Width.ToString - 70, SubMain.MainForm.Size.Height.ToString - 120)
                    Me.Close()
                    With SubMain.MainForm
                        .mnuFileMenu.Enabled = True
                        .cmdbarDockTop.Enabled = True
                        .cmdbarSideBar.Enabled = True
                        .tblTransaction.Enabled = True
                        .SetShorcutKeys()


                        If System.IO.File.Exists(SubMain.GetConSet(1) & Me.lstviewUsers.SelectedItems.Item(0).SubItems(3).Text) Then
                            .pic_CurrentUser.Image = System.Drawing.Bitmap.FromFile(SubMain.GetConSet(1) & _
                                                                                   Me.lstviewUsers.SelectedItems.Item(0).SubItems(3).Text)
                        Else
                            .pic_CurrentUser.Image = Me.imgNoUser.Image
                        End If
                        .sbpAppUser.Text = "Current Video Junky User: " & Me.lstviewUsers.SelectedItems.Item(0).Text
                        Dim clsConfig As New clsConfigSettingClass
                        clsConfig.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
                        ' The config string must convert to Boolean, such as "True" or "False";
                        ' anything else throws into the Catch and skips the remaining steps.
                        If CType(clsConfig.MyGet("ShowCustBdaysOnStartup"), Boolean) = True Then
                            Dim PFunc As New clsPublicFunctions
                            PFunc.GetCustomerWithBdayToday()
                        End If
                    End With
                    CurrUser = Me.lstviewUsers.SelectedItems.Item(0).Text

                    ' Permissions are looked up by the UserID column, SubItems(4).
                    SubMain.MainForm.SetPermissions(Me.lstviewUsers.SelectedItems.Item(0).SubItems(4).Text)

                    Dim agent As AgentObjects.IAgentCtlCharacter
                    agent = SubMain.agentCharacter
                    agent.StopAll()
                    agent.Speak("Hi " & Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text)
                    agent.Play("popcorn")
                    agent = Nothing
                End If
            Else
                Call UserSelected()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Login Application", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing beyond the "Please Wait..." label unless an item is selected. When one is, it
    ''' swaps the list frame for the password frame and turns cmdCancel into a Back button, which
    ''' cmdCancel_Click recognises by its text.
    ''' </summary>
    Private Sub UserSelected()

        Try
            Me.lblWelcome.Text = "Please Wait..."

            If Me.lstviewUsers.Items.Count > 0 And Me.lstviewUsers.SelectedItems.Count > 0 Then

                Me.tskFrameSelectUser.Size = New Size(545, 290)
                Me.tskFrameSelectUser.Visible = False
                Me.tskFrameCurrUser.Visible = True
                Me.tskFrameCurrUser.Size = New Size(545, 300)

                Me.cmdCancel.Image = Me.ImgLst_ToolBar.Images.Item(2)
                Me.cmdCancel.Text = "&Back"
                Me.cmdLogin.Enabled = True

                Dim StartUpPath As String = SubMain.GetConSet(1)
                If System.IO.File.Exists(StartUpPath & _
                       Me.lstviewUsers.SelectedItems.Item(0).SubItems(3).Text) Then

                    Call LoadUnlockedPhoto(StartUpPath & Me.lstviewUsers.SelectedItems.Item(0).SubItems(3).Text)
                Else
                    ' Uses the same fallback images as LoadUsers when the user's picture file is
                    ' missing.
                    If UCase(Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text) = "VJ USER" Then
                        Me.pic_CurrentUser.Image = Me.ImgVJUser.Image
                    Else
                        Me.pic_CurrentUser.Image = Me.imgNoUser.Image
                    End If
                End If
                Me.tbxPassWord.Focus()
                Me.lblWelcome.Text = "Hi " & Me.lstviewUsers.SelectedItems.Item(0).SubItems(1).Text & _
                    ", Please enter your password"
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "User Selected", Me.Name.ToString)
        End Try

    End Sub

    Private Sub RecordLogin(ByVal Username As String, ByVal Name As String, ByVal ComputerName As String)
        ' OleDb binds "?" placeholders by position, so the parameters must be added in column
        ' order; their names are only labels.
        Dim Comm As New OleDb.OleDbCommand("INSERT INTO LogonHistory (C_Name, Name, UserName) VALUES (?, ?, ?)", SecurityDBConn)
        Comm.Parameters.AddWithValue("C_Name", ComputerName)
        Comm.Parameters.AddWithValue("Name", Name)
        Comm.Parameters.AddWithValue("UserName", Username)

        Dim Result As Int16 = Comm.ExecuteNonQuery
    End Sub

    Private Function ChangePassword(ByVal UserID As String, ByVal Username As String, _
                ByVal NewPassword As String, ByVal VerifyNewPassword As String) As Boolean

        Try
            ' On a mismatch both boxes are cleared and focus returns to the first, so the user
            ' retypes the pair.
            If NewPassword <> VerifyNewPassword Then
                MessageBox.Show(Username & ", Your confirmation password does not match your new password." & _
                                vbNewLine & "Please re-enter your new password.", "Video Junky - Password Confirmation", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxNewPassword.Text = ""
                Me.tbxConfirmNewPassword.Text = ""
                Me.tbxNewPassword.Focus()
                Return False
            Else
                Dim SQL As String = "UPDATE Security SET [Password] = ? WHERE UserID = ?"
                Dim Comm As New OleDb.OleDbCommand(SQL, SecurityDBConn)
                Comm.Parameters.AddWithValue("Password", NewPassword)
                ' A UserID that is not numeric makes CInt throw. The Catch then falls through to
                ' the Function's default return of False.
                Comm.Parameters.AddWithValue("UserID", CInt(UserID))
                Dim Result As Int16 = Comm.ExecuteNonQuery

                ' The confirmation only appears when a row was updated, but True is returned even
                ' when no row matched.
                If Result > 0 Then
                    MessageBox.Show("Your password has been changed.", "Video Junky - Security", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Return True
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message.ToString, ex.Source.ToString, "Changing User Password", Me.Name.ToString)
        End Try
    End Function

#End Region

#Region " Control Event Code "

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        WaitCursor()
        Call LoginApp()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        WaitCursor()
        ' The button's caption acts as its mode. "&Exit" quits if ExitApp confirms it, and "&Back"
        ' returns to the user list with login disabled and the password cleared.
        If Me.cmdCancel.Text = "&Exit" Then
            Call ExitApp()
            If AppExiting Then Me.Close()
        ElseIf Me.cmdCancel.Text = "&Back" Then
            Me.cmdCancel.Text = "&Exit"
            Me.cmdCancel.Image = Me.ImgLst_ToolBar.Images.Item(0)
            Me.tskFrameCurrUser.Visible = False
            Me.tskFrameSelectUser.Size = New Size(536, 290)
            Me.tskFrameSelectUser.Visible = True
            Me.cmdLogin.Enabled = False
            Me.tbxPassWord.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A second button with the same behaviour as cmdLogin. From the list view it opens the
    ''' password panel, and from the password panel it logs in.
    ''' </summary>
    Private Sub cmdLogin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin1.Click
        WaitCursor()
        Call LoginApp()
    End Sub

    Private Sub lstviewUsers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewUsers.DoubleClick
        WaitCursor()
        Call UserSelected()
    End Sub

    ''' <summary>
    ''' Hides the wrong-password icon as soon as the user edits the password.
    ''' </summary>
    Private Sub tbxPassWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxPassWord.TextChanged
        Me.picStop.Visible = False
    End Sub

    ''' <summary>
    ''' Closes without logging in anyone new; setting Login first keeps the Closing handler from
    ''' quitting the application.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()
        If IsNothing(SubMain.MainForm.sbpAppUser.Text) = False Then
            Me.Login = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The new-password fields are only shown while a password change is requested, which is also
    ''' when LoginApp calls ChangePassword.
    ''' </summary>
    Private Sub chbChangePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbChangePassword.CheckedChanged
        Try
            If Me.chbChangePassword.Checked = True Then
                Me.grpConfirmNewPassword.Visible = True
                Me.grpNewPassword.Visible = True
                Me.tbxNewPassword.Focus()
            Else
                Me.grpConfirmNewPassword.Visible = False
                Me.grpNewPassword.Visible = False
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Changing Password", Me.Name.ToString)
        End Try
    End Sub

#End Region

End Class
