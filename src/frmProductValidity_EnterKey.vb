' Collects a product key typed across four text boxes and passes the joined text to
' clsAppValidate. The key must pass AuthenticateProductCode and then checkProdValidity before
' SoftwareValid is set and the form closes. On load the form is styled and then recoloured from
' settings in the application's config file. Each text box's TextChanged handler goes through
' ValidateKeyDigits, which shows the register button and moves focus forward. KeyDown handlers on
' boxes two to four move focus back on Backspace. Errors are passed to SubMain.AppErrors with a
' label naming the step that failed.
Imports System.Drawing.Drawing2D

Public Class frmProductValidity_EnterKey
    ''' <summary>
    ''' Becomes True only after both validation calls succeed in the register or evaluate path, and
    ''' nothing in this form sets it back to False.
    ''' </summary>
    Private SoftwareValid As Boolean

    Private Sub frmProductValidity_EnterKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Name of the Project Class Module - SubMain, Sub - StyleXP, Variable which has to be accessed - Me(current form)
            SubMain.StyleXP(Me)
            ' Runs after StyleXP so the configured colours are the last ones applied.
            SetColourScheme()
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Loading Product Validity - Enter Key", Me.Name.ToString())
        End Try

    End Sub

    Private Sub frmProductValidity_EnterKey_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub



    Friend Sub SetColourScheme()
        Try

            Dim AppSetting As New clsConfigSettingClass
            ' The config file is read from the folder the executable started from, and every MyGet
            ' below looks a key up in it.
            AppSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"


            ' Unless this setting equals "TRUE", the designer colours stay as they are and no
            ' refresh happens.
            If AppSetting.MyGet("EnableColourScheme") = "TRUE" Then

                If AppSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' FromHtml throws on a value it cannot parse, so the Catch below reports it
                    ' and the remaining settings are not applied.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(AppSetting.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If


                Dim c As Control
                ' Only direct children of BlendPanel1 are recoloured, and the colour setting is
                ' read again for each control.
                For Each c In Me.BlendPanel1.Controls
                    c.ForeColor() = ColorTranslator.FromHtml(AppSetting.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches no case leaves the panel's current blend
                ' unchanged.
                Select Case AppSetting.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(AppSetting.MyGet("StartColour")), ColorTranslator.FromHtml(AppSetting.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(AppSetting.MyGet("StartColour")), ColorTranslator.FromHtml(AppSetting.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(AppSetting.MyGet("StartColour")), ColorTranslator.FromHtml(AppSetting.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(AppSetting.MyGet("StartColour")), ColorTranslator.FromHtml(AppSetting.MyGet("EndColour")))

                End Select
                ' Repaints at once so the new blend and colours show without waiting for another
                ' paint.
                Me.Refresh()
            End If


        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdClose_Click()
        Me.Close()
    End Sub

    ''' <summary>
    ''' If either check returns False, the form stays open and SoftwareValid is left as it was.
    ''' </summary>
    Private Sub cmdRegister_Click() Handles cmdRegister.Click
        Try
            Dim AppValidate As New clsAppValidate
            With AppValidate
                ' The four boxes are joined in order with no separator, so "ABCD", "EFGH", "IJKL"
                ' and "MNOP" become "ABCDEFGHIJKLMNOP".
                If .AuthenticateProductCode(tbxprodkey1.Text & tbxprodkey2.Text & tbxprodkey3.Text & tbxprodkey4.Text) = True Then
                    If .checkProdValidity = True Then
                        SoftwareValid = True
                        Me.Close()
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdEvaluate_Click()
        Try
            ' The boxes are hidden first so the fixed code assigned below is never shown.
            tbxprodkey1.Visible = False
            tbxprodkey2.Visible = False
            tbxprodkey3.Visible = False
            tbxprodkey4.Visible = False

            ' Each assignment fires TextChanged, so ValidateKeyDigits runs four times here and can
            ' show cmdRegister or move focus.
            tbxprodkey1.Text = "CVBX"
            tbxprodkey2.Text = "CVBV"
            tbxprodkey3.Text = "CX22"
            tbxprodkey4.Text = "V4B2"

            Dim AppValidate As New clsAppValidate
            With AppValidate
                If .AuthenticateProductCode(tbxprodkey1.Text & tbxprodkey2.Text & tbxprodkey3.Text & tbxprodkey4.Text) = True Then
                    If .checkProdValidity = True Then
                        SoftwareValid = True
                        ' Unlike the register path, a successful evaluation also opens frmOpenPage
                        ' as an MDI child of SubMain.MainForm before this form closes.
                        Dim frmOpenPage As New frmOpenPage
                        frmOpenPage.MdiParent = SubMain.MainForm
                        frmOpenPage.Show()

                        Me.Close()
                    End If
                End If
            End With
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "In-Process of evaluating product", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdClose_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing this way leaves SoftwareValid unchanged.
        Me.Close()
    End Sub

    ''' <summary>
    ''' TextBox names the box that changed, so focus moves on only from the box being typed in. For
    ''' example, a fourth character in box two moves focus to box three, while an edit in box one
    ''' never jumps past box two. Box four has no box after it.
    ''' </summary>
    Private Sub ValidateKeyDigits(ByVal TextBox As String)
        ' A box holding more or fewer than four characters hides the button.
        If tbxprodkey1.TextLength = 4 And tbxprodkey2.TextLength = 4 And tbxprodkey3.TextLength = 4 And tbxprodkey4.TextLength = 4 Then
            cmdRegister.Visible = True
        Else
            cmdRegister.Visible = False
        End If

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
            ' Backspace in an empty box two deletes the last character of box one. For example,
            ' "ABCD" becomes Mid("ABCD", 1, 3) = "ABC", and Math.Max keeps the length at zero when
            ' box one is already empty.
            If e.KeyCode = Keys.Back And tbxprodkey2.TextLength = 0 Then
                Me.tbxprodkey1.Text = Mid(Me.tbxprodkey1.Text, 1, Math.Max(Me.tbxprodkey1.TextLength - 1, 0))
                Me.tbxprodkey1.Focus()
                Me.tbxprodkey1.SelectionLength = 0
                ' A start past the text length puts the caret after the last character, so typing
                ' continues at the end of box one.
                Me.tbxprodkey1.SelectionStart() = Me.tbxprodkey1.TextLength() + 1
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Capturing Product key", Me.Name.ToString())
        End Try
    End Sub

    Private Sub tbxprodkey3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxprodkey3.KeyDown
        Try
            ' Same step back as in box two: an empty box three trims box two. The shorter text
            ' fires TextChanged and hides cmdRegister.
            If e.KeyCode = Keys.Back And tbxprodkey3.TextLength = 0 Then
                Me.tbxprodkey2.Text = Mid(Me.tbxprodkey2.Text, 1, Math.Max(Me.tbxprodkey2.TextLength - 1, 0))
                Me.tbxprodkey2.Focus()
                Me.tbxprodkey2.SelectionLength = 0
                Me.tbxprodkey2.SelectionStart() = Me.tbxprodkey2.TextLength() + 1
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Capturing Product key", Me.Name.ToString())
        End Try
    End Sub

    Private Sub tbxprodkey4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxprodkey4.KeyDown
        Try
            ' An empty box four trims box three in the same way and returns focus there.
            If e.KeyCode = Keys.Back And tbxprodkey4.TextLength = 0 Then
                Me.tbxprodkey3.Text = Mid(Me.tbxprodkey3.Text, 1, Math.Max(Me.tbxprodkey3.TextLength - 1, 0))
                Me.tbxprodkey3.Focus()
                Me.tbxprodkey3.SelectionLength = 0
                Me.tbxprodkey3.SelectionStart() = Me.tbxprodkey3.TextLength() + 1
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Capturing Product key", Me.Name.ToString())
        End Try
    End Sub
End Class
