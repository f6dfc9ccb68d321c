''' <summary>
''' Lets the user change the passwords of the main and security Access databases, with colours
''' applied from a config file when the form loads. Two check boxes enable their password groups
''' and, through ChangeEnabled, both change buttons, and either button runs ChangePassword.
''' ChangePassword first copies the databases to the backup folder through BackupDBNow and closes
''' the application's connections. It then checks the ticked groups' text boxes in a fixed order and
''' asks for confirmation. Finally it calls ChangeDatabasePassword for each ticked database with the
''' new and old text and a key number.
''' </summary>
Public Class frmDB_ChangeDBPassword

#Region "Windows Code"

    Public Sub New()
        ' InitializeComponent must run here, before Load, because SetColourScheme reads
        ' CommandBar1 and BlendPanel1 as built by it.
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmDB_ChangeDBPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetColourScheme runs after StyleXP, so any configured colours are set after, and over,
        ' that styling.
        StyleXP(Me)

        SetColourScheme()
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim objClientColorSetting As New clsConfigSettingClass
            Dim ctlControl As Control
            Dim strBlendDir As String

            ' Settings come from Video_Junky.config in the executable's folder, read by key
            ' through MyGet.
            objClientColorSetting.DocumentName = Application.StartupPath + "\Video_Junky.config"


            ' Unless this setting equals "TRUE", nothing below runs and the designer colours stay.
            If objClientColorSetting.MyGet("EnableColourScheme") = "TRUE" Then
                If objClientColorSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml takes a value such as "#RRGGBB" or a colour name. A value it cannot
                    ' parse throws into the catch, and changes already made stay in place.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("ToolbarColour"))
                Else : CommandBar1.CustomBackground = False
                End If

                ' Controls holds only the panel's direct children, so controls nested inside them
                ' keep their own font colour.
                For Each ctlControl In BlendPanel1.Controls
                    ctlControl.ForeColor = System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("FontColour"))
                Next
                ' A BlendDir other than the four names tested leaves the panel's existing Blend
                ' unchanged.
                strBlendDir = objClientColorSetting.MyGet("BlendDir")
                If strBlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("EndColour")))
                ElseIf strBlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("EndColour")))
                ElseIf strBlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("EndColour")))
                ElseIf strBlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objClientColorSetting.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If

        Catch ex As Exception
            ' A failure is reported through AppErrors with a context label and the form name, and
            ' is not rethrown.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the main and security database files from the Database folder under GetConSet(1) into
    ''' the folder from GetConSet(6). Each copy then goes to InsertDBPassword with key 3 or 2, the
    ''' same keys ChangePassword passes for those databases.
    ''' </summary>
    Private Sub BackupDBNow()
        WaitCursor()
        Try

            Dim strFileName As String
            Dim strFileName2 As String
            strFileName = GetConSet(1) & "\Database\VideoJunky_Database.mdb"

            If System.IO.File.Exists(strFileName) = True Then
                Dim NewFileName As String

                ' The name has the pattern dd-MM-yyyy HH-mm-ss, with hyphens instead of colons. It
                ' has seconds resolution, and Now() is read once per field.
                NewFileName = Format(Now(), "dd") & "-" & Format(Now(), "MM") & "-" & Format(Now(), "yyyy") & " " & Format(Now(), "HH") & "-" & Format(Now(), "mm") & "-" & Format(Now(), "ss") & " Main Storage.mdb"


                ' Overwrite is True, so a second backup made within the same second replaces the
                ' first.
                System.IO.File.Copy(strFileName, GetConSet(6) & "\" & NewFileName, True)
                ' InsertDBPassword gets only the bare file name, not the backup folder path.
                InsertDBPassword(NewFileName, GetConSet(3))
            Else
                MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The security copy is tried even when the main file was missing, since the missing
            ' case only shows a message.
            strFileName2 = GetConSet(1) & "\Database\VideoJunky_Security.mdb"

            If System.IO.File.Exists(strFileName2) = True Then
                Dim NewFileName As String

                NewFileName = Format(Now(), "dd") & "-" & Format(Now(), "MM") & "-" & Format(Now(), "yyyy") & " " & Format(Now(), "HH") & "-" & Format(Now(), "mm") & "-" & Format(Now(), "ss") & " Security Storage.mdb"

                System.IO.File.Copy(strFileName2, GetConSet(6) & "\" & NewFileName, True)
                InsertDBPassword(NewFileName, GetConSet(2))
            Else
                MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' An exception skips every later step, so a failed main copy also means no security
            ' copy.
            AppErrors(ex.Message, ex.Source.ToString, "Backing-Up Databases", Me.Name.ToString)
            Exit Sub
        Finally
        End Try

    End Sub

    Private Sub ChangeEnabled()
        ' Both change buttons stay enabled while at least one database is ticked, and are disabled
        ' when neither is.
        If chbMainDB.Checked = False And chbSecDB.Checked = False Then
            cmdChangePS.Enabled = False
            cmdChange2.Enabled = False
        Else
            cmdChangePS.Enabled = True
            cmdChange2.Enabled = True
        End If

    End Sub


    Private Sub ChangePassword()
        WaitCursor()

        Dim DResult As Windows.Forms.DialogResult
        Try
            ' The backup runs on every click, before any input is checked, so an invalid entry
            ' still produces backup copies.
            BackupDBNow()
            ' Connections stay closed through validation and the change; OpenConnections below
            ' runs for every path through the If chain, and the catch reopens them if an
            ' exception is thrown.
            CloseConnections()
            OpenConfigDBConnection()
            ' Checks stop at the first failure, which gets focus and a balloon, and no password
            ' changes. Main-database fields come before security fields, and a group is checked
            ' only when its box is ticked.
            If tbxOldPS.Text = "" And chbMainDB.Checked = True Then
                tbxOldPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxOldPS)
            ElseIf tbxNewPS.Text = "" And chbMainDB.Checked = True Then
                tbxNewPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxNewPS)
            ElseIf tbxVerifyPS.Text = "" And chbMainDB.Checked = True Then
                tbxVerifyPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxVerifyPS)
            ElseIf tbxVerifyPS.Text <> tbxNewPS.Text And chbMainDB.Checked = True Then
                tbxVerifyPS.Focus()
                BallonError("Incorrect passwords", "Please verify the new password", tbxVerifyPS)
            ElseIf tbxOldsecPS.Text = "" And chbSecDB.Checked = True Then
                tbxOldsecPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxOldsecPS)
            ElseIf tbxNewsecPS.Text = "" And chbSecDB.Checked = True Then
                tbxNewsecPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxNewsecPS)
            ElseIf tbxVerifysecPS.Text = "" And chbSecDB.Checked = True Then
                tbxVerifysecPS.Focus()
                BallonError("Missing Infomation", "Please enter the database password", tbxVerifysecPS)
            ElseIf tbxVerifysecPS.Text <> tbxNewsecPS.Text And chbSecDB.Checked = True Then
                tbxVerifysecPS.Focus()
                BallonError("Incorrect passwords", "Please verify the new password", tbxVerifysecPS)
            Else
                ' This branch is reached only when every ticked group has three non-empty fields
                ' and the verify text equals the new text.
                DResult = MessageBox.Show("Warning: This database will have a new password and all backups from now on will be configured with  your new password." + ControlChars.CrLf + ControlChars.CrLf + _
                                "Are you sure you want to change the database passwords?", "Changing passwords...", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If DResult = DialogResult.Yes Then
                    If chbMainDB.Checked = True Then
                        ' The arguments are the path, the new password, the old password and the
                        ' key. Because of the check above, the verify text equals the new password
                        ' here.
                        ChangeDatabasePassword(GetConSet(1) & "\Database\VideoJunky_Database.mdb", tbxVerifyPS.Text, tbxOldPS.Text, "3")
                        ' The fingerprint file opens with key 3 as well (OpenConnections).
                        ChangeDatabasePassword(GetConSet(1) & "\Database\VideoJunky_Fingerprints.mdb", tbxVerifyPS.Text, tbxOldPS.Text, "3")
                        ' The fields are cleared only when both calls return without throwing,
                        ' because an exception jumps to the catch first.
                        tbxOldPS.Text = ""
                        tbxNewPS.Text = ""
                        tbxVerifyPS.Text = ""
                    End If

                    If chbSecDB.Checked = True Then
                        ' Key "2" matches the GetConSet(2) key that BackupDBNow uses for the
                        ' security backup.
                        ChangeDatabasePassword(GetConSet(1) & "\Database\VideoJunky_Security.mdb", tbxVerifysecPS.Text, tbxOldsecPS.Text, "2")
                        tbxOldsecPS.Text = ""
                        tbxNewsecPS.Text = ""
                        tbxVerifysecPS.Text = ""
                    End If

                    ' The success balloon is anchored to cmdChange2, whichever button started the
                    ' change.
                    BallonError("Password Changed", _
                        "Databse passwords changed successfully!", cmdChange2)

                End If
            End If

            OpenConnections()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Database Passwords", Me.Name.ToString)
            OpenConnections()
            Exit Sub
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Both cancel buttons simply close the form.
        Me.Close()
    End Sub

    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click
        Me.Close()
    End Sub

    Private Sub cmdChangePS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangePS.Click
        ' Both change buttons run the same ChangePassword, so they behave identically.
        ChangePassword()


    End Sub

    Private Sub cmdChange2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange2.Click
        ChangePassword()


    End Sub

    Private Sub chbSecDB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSecDB.CheckedChanged
        ' Unticking disables the security group's inputs, and ChangeEnabled then updates the
        ' buttons for the new tick state.
        If chbSecDB.Checked = False Then
            grpSecDB.Enabled = False
            ChangeEnabled()
        Else
            grpSecDB.Enabled = True
            ChangeEnabled()
        End If

    End Sub

    Private Sub chbMainDB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMainDB.CheckedChanged
        ' The main-database group works the same way as the security group.
        If chbMainDB.Checked = False Then
            grpMainDB.Enabled = False
            ChangeEnabled()
        Else
            grpMainDB.Enabled = True
            ChangeEnabled()
        End If

    End Sub

#End Region

End Class
