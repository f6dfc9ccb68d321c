' Lets the user pick an account to edit. On load it applies an optional toolbar colour from the
' application's config file, then reads every row of the Security table into a list view, with one
' image per user. Double-clicking a user or pressing OK opens the edit form for the selected user
' and closes this one. LoadUsers and EditUser share one layout of each list item's subitems: 1 is
' the user name, 2 the password, 3 the photo path and 4 the user ID. A change to that order in one
' method must be made in the other as well.
Option Strict Off
Option Explicit On
Partial Public Class frmSecurity_SelectUser2
    Dim myIrregular As New clsIrregular

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSecurity_SelectUser2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The colour scheme is applied before the users are loaded, so the toolbar is already
        ' styled when the list fills.
        SetColourScheme()
        LoadUsers()
    End Sub
    Private Sub frmSecurity_SelectUser2_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
#Region "SUBS"
#Region "PUBLIC SUBS"
    Friend Sub SetColourScheme()
        Try
            Dim ini As New clsConfigSettingClass
            ini.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Only the exact text TRUE turns a setting on. Any other value, such as "true", leaves
            ' the toolbar as designed.
            If ini.MyGet("EnableColourScheme") = "TRUE" Then
                If ini.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ToolbarColour is parsed as an HTML colour, for example "#336699" or "Navy".
                    ' A value that can't be parsed throws, and the Catch below reports it.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ini.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub
#End Region
#Region "PRIVATE SUBS"
    Private Sub LoadUsers()
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim SQLstatement As String
        Dim wpath As String
        Dim counter As Integer
        Try
            ' wpath is placed in front of each stored Pic_Path, so photo paths are stored relative
            ' to this setting.
            wpath = GetConSet(1)
            SQLstatement = "SELECT * FROM Security"
            da = New OleDb.OleDbDataAdapter(SQLstatement, SecurityDBConn)
            ds = New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim imgUser As System.Drawing.Image
                'add each user's record
                For counter = 0 To ds.Tables(0).Rows.Count - 1
                    'this will set the user image to the photo the user has chosen. From this point forward, the image will be this users
                    Dim photopath As String
                    photopath = NullHelper(ds.Tables(0).Rows(counter).Item("Pic_Path"))
                    ' Image fallback order: the user's photo file if it exists, then the built-in
                    ' image for the "VJ USER" account, and the blank image for everyone else.
                    If System.IO.File.Exists(wpath & photopath) Then
                        ' The bytes are read into a memory stream, not opened with Image.FromFile,
                        ' so the photo file is not kept locked while the form is open.
                        imgUser = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(wpath & photopath)))
                    ElseIf NullHelper(ds.Tables(0).Rows(counter).Item("UserName")) = "VJ USER" Then
                        imgUser = Me.ImgVJUser.Image
                    Else
                        imgUser = Me.imgNoUser.Image
                    End If

                    'set the users images
                    Me.ImgLst_Users.Images.Add(imgUser)
                    ' Assigning the image list inside the loop sets the same value on every pass.
                    Me.lstviewUsers.LargeImageList = ImgLst_Users
                    Me.lstviewUsers.SmallImageList = ImgLst_Users
                    'now add the users to the listview
                    Me.lstviewUsers.Items.Add(NullHelper(ds.Tables(0).Rows(counter).Item("Name")) & " " & NullHelper(ds.Tables(0).Rows(counter).Item("Surname")))
                    ' Each row adds one image and one item, in the same order, so item n uses
                    ' image n. This holds only while the image list and the list view start empty.
                    Me.lstviewUsers.Items(counter).ImageIndex = counter   'this will be the correct image for the user
                    Me.lstviewUsers.Items(counter).SubItems.Add(NullHelper(ds.Tables(0).Rows(counter).Item("UserName")))
                    Me.lstviewUsers.Items(counter).SubItems.Add(NullHelper(ds.Tables(0).Rows(counter).Item("Password")))
                    'this will be the subitem 3 in the listview which i will used for the photopath editing
                    Me.lstviewUsers.Items(counter).SubItems.Add(photopath)
                    ' The user ID is stored as subitem text, so EditUser reads it back as a
                    ' string.
                    Me.lstviewUsers.Items(counter).SubItems.Add(ds.Tables(0).Rows(counter).Item("UserID"))
                Next
                Me.lstviewUsers.Select()
                ' The first user is preselected so OK works at once. This runs only when at least
                ' one row was loaded, so Items(0) exists.
                Me.lstviewUsers.Items(0).Selected = True
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Users", Me.Name.ToString)
        Finally
        End Try

    End Sub
    Private Sub EditUser()
        WaitCursor()
        Dim edituser As frmUsers_EditUserInfo
        Try
            ' With no selection, nothing happens and no edit form opens.
            If Me.lstviewUsers.SelectedItems.Count > 0 Then
                edituser = New frmUsers_EditUserInfo
                With edituser
                    .MdiParent = MainForm
                    ' Subitems are read by position and must match the order in which LoadUsers
                    ' adds them.
                    .tbxUsername.Text = Me.lstviewUsers.SelectedItems(0).SubItems(1).Text

                    .tbxPassword.Text = Me.lstviewUsers.SelectedItems(0).SubItems(2).Text
                    .tbxPhotoPath.Text = Me.lstviewUsers.SelectedItems(0).SubItems(3).Text
                    .UserID = Me.lstviewUsers.SelectedItems(0).SubItems(4).Text
                    .LoadUserDetails()

                    .Show()
                    ' This form closes only after the edit form is shown, so the edit form
                    ' replaces it under the main MDI window.
                    Me.Close()
                End With
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Edit Users", Me.Name.ToString)
        End Try
    End Sub
#End Region
#End Region
#Region "EVENT PROCEDURES"
#Region "BUTTONS"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region
#Region "BUTTONS"
    Private Sub lstviewUsers_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewUsers.DoubleClick
        EditUser()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        EditUser()

    End Sub
#End Region
#End Region
End Class
