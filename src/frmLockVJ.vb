''' <summary>
''' Locks the application behind the current user's password: loading shows that user's picture and
''' names taken from the main form and shared values, and login closes the form only when the typed
''' password matches the stored one. The close button goes through the application's exit routine
''' and does not simply close.
''' </summary>
Public Class frmLockVJ
    Private Sub cmdClose_Click() Handles cmdClose.Click
        SubMain.ExitApp()
        ' Closes the lock only if AppExiting is set once ExitApp returns; otherwise the form stays
        ' up.
        If AppExiting Then Me.Close()
    End Sub

    Private Sub frmBlanket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Style The Form
        Call StyleXP(Me)

        pic_CurrentUser.Image = MainForm.pic_CurrentUser.Image
        pic_CurrentUser.SizeMode = PictureBoxSizeMode.StretchImage
        lblCurrUser.Text = CurrUser
        lblUserName.Text = USName
        Me.Refresh()
    End Sub

    Private Sub cmdLogin_Click() Handles cmdLogin.Click
        WaitCursor()
        Try
            If tbxPassword.Text = "" Then
                tbxPassword.Focus()
                MessageBox.Show(lblUserName.Text & ", Please enter your password", "Video Junky: Locked", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf UCase(tbxPassword.Text) <> UCase(PSword) Then
                tbxPassword.Focus()
                MessageBox.Show(lblUserName.Text & ", Password Incorrect! Please enter your password", "Video Junky: Locked", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf UCase(tbxPassword.Text) = UCase(PSword) Then
                Me.Close()
            End If
        Catch exp As Exception
            Call AppErrors(exp.Message, exp.Source.ToString, "Login", Me.Name.ToString)
        Finally
            ' Runs on every path, including the early Exit Sub returns, so the wait cursor never
            ' stays on.
            Call RestoreCursor()
        End Try
    End Sub
End Class
