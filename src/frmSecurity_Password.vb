Option Strict Off
Option Explicit On

Partial Public Class frmSecurity_Password

    ''' <summary>
    ''' A login dialog that names the Windows user currently logged on and, on OK, closes itself and
    ''' shows SubMain.MainPage. Close hands shutdown to SubMain.ExitApp, and Cancel disposes the
    ''' form without showing the main page. The private helpers build OleDb commands keyed on the
    ''' Windows user name, record login details from the name text boxes, and open a new frmMain
    ''' whose placement depends on the change-password checkbox.
    ''' </summary>
    Private MainForm As frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private PSCount As Integer = 0
    Private Sub frmPassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'See if called from main form
        If PS_Exit Then
            ' Ticking the box here makes ChangePS take its first branch.
            chbChangePassword.Checked = True
        End If
        Me.WindowState = FormWindowState.Normal
        UserName.Text = SystemInformation.UserName & " is currently logged onto this machine"

    End Sub


    Private Sub cmdCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Dispose(True)
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        picUS.Visible = False
        picPS.Visible = False
        SubMain.WaitCursor()
        ' The dialog is closed before the main page is shown.
        Me.Close()
        SubMain.MainPage.Show()
    End Sub
    Private Sub AccessRights()
        'Set the Access Rights for the logged in User
        OleDbSelectCommand3.CommandText = "SELECT * FROM [User Access Control] WHERE NT_UserName = ? "
        OleDbSelectCommand3.Parameters.Clear()
        ' OleDb matches ? placeholders by position, so the order parameters are added matters, not
        ' their names.
        OleDbSelectCommand3.Parameters.AddWithValue("NT_UserName", SystemInformation.UserName)
        OleDbConnection2.Close()
        ' Rights is set to True after the connection is closed, whatever the query would return.
        SubMain.Rights = True
    End Sub
    Private Sub RecordLogin()
        'Record the Login details
        OleDbConnection2.Open()
        OleDbInsertCommand2.CommandText = "INSERT INTO LogonHistory (Username,Name,Surname,NTUsername) VALUES (?,?,?,?)"
        OleDbInsertCommand2.Parameters.Clear()
        ' Values are added in the same order as the INSERT column list, so each ? gets the right
        ' field.
        OleDbInsertCommand2.Parameters.AddWithValue("Username", tbxUserName.Text)
        OleDbInsertCommand2.Parameters.AddWithValue("Name", tbxName.Text)
        OleDbInsertCommand2.Parameters.AddWithValue("Surname", tbxSurname.Text)
        OleDbInsertCommand2.Parameters.AddWithValue("NTUsername", SystemInformation.UserName)
        Dim RowsAffected As Integer
        RowsAffected = OleDbInsertCommand2.ExecuteNonQuery()
    End Sub
    Private Sub ChangePS()
        Try
            ' Both branches parent the new form to whichever form is active, and only the
            ' unchecked branch centres it on screen.
            If chbChangePassword.Checked Then
                Dim frmChangePS As New frmMain
                ' Setting MdiParent to a form that is not an MDI container throws, and the Catch
                ' reports that in a message box.
                frmChangePS.MdiParent = Form.ActiveForm
                frmChangePS.Show()
            Else
                Dim frmChangePS As New frmMain
                frmChangePS.MdiParent = Form.ActiveForm
                frmChangePS.StartPosition = FormStartPosition.CenterScreen
                frmChangePS.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmdClose_Click() Handles cmdClose.Click
        SubMain.WaitCursor()
        SubMain.ExitApp()
    End Sub
End Class
