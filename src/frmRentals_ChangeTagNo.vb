''' <summary>
''' A Windows form that moves a rental item from its old tag reference to a new one in the
''' VJ_RENTAL_ITEMS table, after styling itself from the config file on load. Save checks that the
''' new tag is not blank and not already held by any item. It then asks the user to confirm and runs
''' a parameterised UPDATE over the connection VJDBConn, which must already be open for the OleDb
''' commands to run. Two pairs of buttons trigger save and close. Failures in colour setup or saving
''' go to AppErrors rather than being raised.
''' </summary>
Public Class frmRentals_ChangeTagNo

    Private Sub frmTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Style window
        StyleXP(CType(Me, System.Windows.Forms.Form))
        'Set colour scheme
        SetColourScheme()
    End Sub

    Private Sub frmTemplate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder and does nothing at all unless
    ''' EnableColourScheme equals "TRUE", so the designer colours stay in place otherwise.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            'Declare Objects
            Dim ClsConfigSetting As New clsConfigSettingClass
            Dim Obj As Windows.Forms.Control
            'Set config file name
            ClsConfigSetting.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            'Check if the Element 'EnableColourScheme' is set to true
            If ClsConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then
                'Set every control on the form to the custom colour then
                'Set toolbar colour
                If ClsConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    'Enable Custom color of command bar
                    CommandBar1.CustomBackground = True
                    'Enable Customization of Commnd bar
                    CommandBar1.EnableCustomize = True
                    'Set background to the config file colour choice
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("ToolbarColour"))
                Else
                    'Disable Custom color of command bar
                    CommandBar1.CustomBackground = False
                End If
                'Set Blend Panel Text's colour
                For Each Obj In Me.BlendPanel1.Controls
                    ' Every direct child of BlendPanel1 gets FontColour, which FromHtml parses,
                    ' for example "#FF0000" becomes red. A value it cannot parse throws, and the
                    ' Catch below stops the remaining steps.
                    Obj.ForeColor = System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("FontColour"))
                Next Obj
                'Set blend panel background colour
                Dim BlendType As String
                BlendType = ClsConfigSetting.MyGet("BlendDir")
                ' BlendDir must match one of these four strings exactly; any other value leaves
                ' the panel's existing blend untouched.
                If BlendType = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("EndColour")))
                ElseIf BlendType = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("EndColour")))
                ElseIf BlendType = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("EndColour")))
                ElseIf BlendType = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsConfigSetting.MyGet("EndColour")))
                End If
                'Redraw form again
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Settings applied before a failure remain, so the form can open with a partly applied
            ' scheme.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' ExecuteScalar gives Nothing when no row matches, and VB treats Nothing = "" as True, so a
    ''' missing tag returns False and any matching item returns True. OleDb binds "?" placeholders
    ''' by position, so the parameter name is not used.
    ''' </summary>
    Private Function IsTagNoTaken(ByVal tagno As String) As Boolean
        Dim value As String
        Dim comm As New System.Data.OleDb.OleDbCommand("Select ITEM_ID From VJ_RENTAL_ITEMS Where ITEM_REF = ?", VJDBConn)
        comm.Parameters.AddWithValue("@ITEM_REF", tagno)
        value = comm.ExecuteScalar
        If value = "" Then Return False Else Return True
    End Function

    Private Sub Save()
        Try
            Dim value As String
            ' Whitespace-only input is rejected here, but the check and UPDATE below use the
            ' untrimmed text.
            If Trim(Me.tbxNewTag.Text) = "" Then
                BallonError("Please enter a new tag number", "Video Junky", Me.tbxNewTag)
                Exit Sub
            End If
            ' Entering the old tag again counts as taken. For example, old "A100" with new "A100"
            ' finds the item itself and stops here.
            If IsTagNoTaken(Me.tbxNewTag.Text) Then
                BallonError("Tag number is in use", "Video Junky", Me.tbxNewTag)
                Exit Sub
            End If
            Dim result As New DialogResult
            result = MessageBox.Show("Are you sure you want to change this tag number?", "Video Junky: Change rental tag number", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                'Save item
                value = "UPDATE VJ_RENTAL_ITEMS " & _
                        " SET ITEM_REF = ? " & _
                        " WHERE ITEM_REF = ?"
                Dim comm As New System.Data.OleDb.OleDbCommand(value, VJDBConn)
                ' These must be added in this order because the first "?" is the SET value and the
                ' second is the WHERE value.
                comm.Parameters.AddWithValue("@NEW_ITEM_REF", Me.tbxNewTag.Text)
                comm.Parameters.AddWithValue("@OLD_ITEM_REF", Me.tbxOldTag.Text)
                Dim success As Int16 = 0
                ' ExecuteNonQuery returns the number of rows changed. An old tag that no item
                ' carries gives 0 and the error balloon instead.
                success = comm.ExecuteNonQuery
                If success > 0 Then
                    MessageBox.Show("Tag number changed successfully!", "Video Junky: Change rental tag number", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.tbxOldTag.Text = ""
                    Me.tbxNewTag.Text = ""
                    ' Both boxes are cleared and focus returns to the old tag box, ready for the
                    ' next item.
                    Me.tbxOldTag.Focus()
                Else
                    BallonError("The change was unsuccessfull!. Please check tag numbers.", "Video Junky: Change rental item", Me.tbxOldTag)
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Tag Number", Me.Name.ToString)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()
        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        WaitCursor()
        Save()
    End Sub

    ''' <summary>
    ''' Runs the same Save as cmdSave but without showing the wait cursor first; cmdClose2 likewise
    ''' closes without it.
    ''' </summary>
    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Save()
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Close()

    End Sub
End Class
