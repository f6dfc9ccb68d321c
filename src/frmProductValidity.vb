' Gates the application behind a four-part product key. The user either types four 4-character
' groups or takes the evaluation path, which fills the groups with fixed text. Either path joins
' the groups into one string for clsAppValidate, and only when both of its checks pass is
' SoftwareValid set, a frmOpenPage opened inside MainForm, and this form closed. The Closing
' handler reads SoftwareValid, so any other way out ends the program. TextChanged and KeyDown
' handlers make the four boxes act like one field.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class frmProductValidity

    ''' <summary>
    ''' Stays False until a key passes both checks; the Closing handler uses it to tell a successful
    ''' registration from any other close.
    ''' </summary>
    Private SoftwareValid As Boolean
    Private Sub frmProductValidity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            StyleXP(Me)
        Catch ex As Exception
            ' Styling failures are reported through AppErrors and the form still loads.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Product Validity", Me.Name.ToString)
        End Try
    End Sub

    Private Sub frmProductValidity_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Any close while SoftwareValid is still False, including the close button, warns the
            ' user once and exits the whole application, not just this form.
            If SoftwareValid = False And Not AppExiting Then
                e.Cancel = False
                MessageBox.Show("This product is not registered." & vbCrLf & "Please contact the developer to register this product.", "Video Junky Version Invalid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Setting AppExiting before Application.Exit keeps this branch from showing the
                ' message again if Closing is raised once more during shutdown.
                AppExiting = True
                Application.Exit()
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub cmdClose_Click() Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdRegister_Click() Handles cmdRegister.Click
        Try
            Dim varVal As New clsAppValidate
            With varVal
                ' The groups are joined with no separator, so four full groups give a 16-character
                ' string.
                If .AuthenticateProductCode(tbxprodkey1.Text & tbxprodkey2.Text & tbxprodkey3.Text & tbxprodkey4.Text) = True Then
                    If .checkProdValidity = True Then
                        ' SoftwareValid must be True before Me.Close runs, or the Closing handler
                        ' would treat this close as a failure and exit the application. If either
                        ' check fails, the form simply stays open.
                        SoftwareValid = True
                        Dim frmOpen As New frmOpenPage
                        frmOpen.MdiParent = MainForm
                        frmOpen.Show()
                        Me.Close()
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmdEvaluate_Click() Handles cmdEvaluate.Click
        Try
            tbxprodkey1.Visible = False
            tbxprodkey2.Visible = False
            tbxprodkey3.Visible = False
            tbxprodkey4.Visible = False
            ' Each Text assignment raises TextChanged, so ValidateKeyDigits runs as each box is
            ' filled; the boxes are hidden first so the fixed groups are not shown.
            tbxprodkey1.Text = "CVBX"
            tbxprodkey2.Text = "CVBV"
            tbxprodkey3.Text = "CX22"
            tbxprodkey4.Text = "V4B2"
            Dim varVal As New clsAppValidate
            With varVal
                If .AuthenticateProductCode(tbxprodkey1.Text & tbxprodkey2.Text & tbxprodkey3.Text & tbxprodkey4.Text) = True Then
                    If .checkProdValidity = True Then
                        SoftwareValid = True
                        Dim frmOpen As New frmOpenPage
                        frmOpen.MdiParent = MainForm
                        frmOpen.Show()
                        Me.Close()
                    End If
                End If
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "In-Process of evaluating product", Me.Name.ToString)
        End Try
    End Sub
    Private Sub ValidateKeyDigits(ByVal TextBox As String)

        ' The register button is shown only while every box holds exactly 4 characters; removing
        ' any character hides it again.
        If tbxprodkey1.TextLength = 4 And tbxprodkey2.TextLength = 4 And tbxprodkey3.TextLength = 4 And tbxprodkey4.TextLength = 4 Then
            cmdRegister.Visible = True
        Else
            cmdRegister.Visible = False
        End If

        ' Focus moves only from the box that raised the change: typing the fourth character into
        ' box 1 moves to box 2. Box 4 has no next box, so filling it only updates the register
        ' button.
        If tbxprodkey1.TextLength = 4 And TextBox = "tbxprodkey1" Then
            tbxprodkey2.Focus()
        End If
        If tbxprodkey2.TextLength = 4 And TextBox = "tbxprodkey2" Then
            tbxprodkey3.Focus()
        End If
        If tbxprodkey3.TextLength = 4 And TextBox = "tbxprodkey3" Then
            tbxprodkey4.Focus()
        End If
    End Sub
    Private Sub tbxprodkey1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxprodkey1.TextChanged
        ValidateKeyDigits("tbxprodkey1")
    End Sub

    Private Sub tbxprodkey2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxprodkey2.TextChanged
        ValidateKeyDigits("tbxprodkey2")
    End Sub
    Private Sub tbxprodkey3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxprodkey3.TextChanged
        ValidateKeyDigits("tbxprodkey3")
    End Sub
    Private Sub tbxprodkey4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxprodkey4.TextChanged
        ValidateKeyDigits("tbxprodkey4")
    End Sub
    Private Sub tbxprodkey2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxprodkey2.KeyDown
        Try
            ' Backspace in an empty box removes the last character of the previous box and moves
            ' there. The shortened box then raises TextChanged, which hides the register button.
            If e.KeyCode = Keys.Back And tbxprodkey2.TextLength = 0 Then
                ' If the previous box is also empty, Mid gets a length of -1, and the exception
                ' goes to AppErrors.
                tbxprodkey1.Text = Mid(tbxprodkey1.Text, 1, tbxprodkey1.TextLength - 1)
                tbxprodkey1.Focus()
                tbxprodkey1.SelectionLength = 0
                tbxprodkey1.SelectionStart = tbxprodkey1.TextLength + 1
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Capturing Product key", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxprodkey3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxprodkey3.KeyDown
        Try
            If e.KeyCode = Keys.Back And tbxprodkey3.TextLength = 0 Then
                ' Same step as in tbxprodkey2_KeyDown, one box further along.
                tbxprodkey2.Text = Mid(tbxprodkey2.Text, 1, tbxprodkey2.TextLength - 1)
                tbxprodkey2.Focus()
                tbxprodkey2.SelectionLength = 0
                tbxprodkey2.SelectionStart = tbxprodkey2.TextLength + 1
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Capturing Product key", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxprodkey4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxprodkey4.KeyDown
        Try
            If e.KeyCode = Keys.Back And tbxprodkey4.TextLength = 0 Then
                ' Same step again, moving back from box 4 to box 3.
                tbxprodkey3.Text = Mid(tbxprodkey3.Text, 1, tbxprodkey3.TextLength - 1)
                tbxprodkey3.Focus()
                tbxprodkey3.SelectionLength = 0
                tbxprodkey3.SelectionStart = tbxprodkey3.TextLength + 1
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Capturing Product key", Me.Name.ToString)
        End Try

    End Sub
End Class
