''' <summary>
''' Serves as a settings hub: on load it applies a colour scheme read from a config file in the
''' startup folder, and each button opens one settings dialog as a modal window. SetColourScheme
''' reads every value through a new clsConfigSettingClass pointed at that file, so it reflects
''' whatever the file holds when it is called. Because it is Friend, other code in the assembly can
''' call it again to reapply the scheme. Each dialog handler follows the same order: WaitCursor,
''' create the dialog, ShowDialog, Dispose, and then RestoreCursor in Finally. Failures go to
''' AppErrors with a context string and this form's name.
''' </summary>
Public Class frmOptions
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs in Load, which fires before the form is first displayed, so the scheme is in place
        ' when the form appears.
        Call SetColourScheme()
    End Sub

    Friend Sub SetColourScheme()
        'This sub populates the colourscheme with the selected preference that is
        'stored in Video_Junky.config
        Try
            ' A new settings object is built on each call. DocumentName is set before any MyGet,
            ' so every read comes from the file beside the executable.
            Dim bg As New clsConfigSettingClass
            bg.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Only the value "TRUE" turns the scheme on; any other value skips everything below
            ' and leaves the designer colours in place.
            If bg.MyGet("EnableColourScheme") = "TRUE" Then

                ' The toolbar has its own flag. When that flag is not "TRUE", CustomBackground is
                ' switched off, so any earlier custom colour stops being used.
                If bg.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' FromHtml parses HTML-style colour text; for example, "#336699" becomes red
                    ' 51, green 102, blue 153. Text it cannot parse throws, and the Catch then
                    ' skips the remaining steps.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(bg.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Change font colour for the buttons on the panel
                Dim ctlLabel As Control
                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' keep their own ForeColor. FontColour is read and parsed again for every control.
                For Each ctlLabel In Me.BlendPanel1.Controls
                    ctlLabel.ForeColor = System.Drawing.ColorTranslator.FromHtml(bg.MyGet("FontColour"))
                Next

                'Set the form background colour using a blended panel
                Dim sColour As String
                sColour = bg.MyGet("BlendDir")

                ' BlendDir must match one of four exact names; any other value leaves the panel's
                ' current Blend untouched. For example, "Vertical" with StartColour "#FFFFFF" and
                ' EndColour "#000000" takes the second branch and builds a vertical white-to-black
                ' BlendFill.
                If sColour = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("StartColour")), _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("EndColour")))

                ElseIf sColour = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("StartColour")), _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("EndColour")))

                ElseIf sColour = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("StartColour")), _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("EndColour")))

                ElseIf sColour = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("StartColour")), _
                                    System.Drawing.ColorTranslator.FromHtml(bg.MyGet("EndColour")))
                End If
                ' Refresh repaints at once, so the new toolbar, font and blend colours show
                ' without waiting for the next paint.
                Me.Refresh()
            End If
        Catch ex As Exception
            ' An exception from any read or parse above ends up here. A bad value therefore stops
            ' the rest of the scheme but does not stop the form from loading.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    '********************************************************************************
    '*   Button clicks
    '********************************************************************************

    Private Sub cmdAppearanceSet_Click() Handles cmdAppearanceSet.Click
        ' The cursor changes before the dialog is constructed, because construction and loading
        ' run synchronously inside this handler.
        Call WaitCursor()
        Try
            Dim FormInstance3 = New frmOptions_Appearance()
            With FormInstance3
                ' ShowDialog blocks until the user closes the dialog. A form shown modally is not
                ' disposed when it closes, so Dispose releases it here.
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Appearance Dialog", Me.Name.ToString)
        Finally
            ' Finally restores the cursor whether the dialog opened normally or failed.
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdStoreInformation_Click() Handles cmdStoreInformation.Click
        Call WaitCursor()
        Try
            ' A new instance is created on each click, so the dialog runs its own load logic every
            ' time it opens.
            Dim FormInstance3 = New frmOptions_StoreInfo()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Store Information Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' This handler has no Try block, so RestoreCursor runs only if Close returns without throwing.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Call WaitCursor()
        Me.Close()
        Call RestoreCursor()
    End Sub

    Private Sub cmdDBOptions_Click() Handles cmdDBOptions.Click
        Call WaitCursor()
        Try
            ' Same modal show-then-dispose sequence as the appearance dialog, with its own context
            ' text for error reports.
            Dim FormInstance3 = New frmOptions_Database()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Database Options Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdSMSsettings_Click() Handles cmdSMSsettings.Click
        Call WaitCursor()
        Try
            ' ShowDialog keeps this options form blocked until the SMS dialog closes.
            Dim FormInstance3 = New frmOptions_SMSOptions()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            ' Load errors from the SMS dialog are reported, as for the other buttons.
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading SMS Settings Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdLabelSettings_Click() Handles cmdLabelSettings.Click
        Call WaitCursor()
        Try
            ' Dispose runs right after the dialog closes, so no reference to it outlives this
            ' handler.
            Dim FormInstance3 = New frmOptions_BarcodeLabels()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Label Settings Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdReceiptOptions_Click() Handles cmdReceiptOptions.Click
        Call WaitCursor()
        Try
            ' Any exception from the constructor or from ShowDialog is caught below and reported
            ' with the receipt context.
            Dim FormInstance3 = New frmOptions_RentalReceipt()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Receipt Options Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdFingerprint_Setup_Click() Handles cmdFingerprint_Setup.Click
        Call WaitCursor()
        Try
            ' The cursor stays in its wait state while the dialog loads, and RestoreCursor in
            ' Finally reverses it.
            Dim FormInstance3 = New frmOptions_FingerprintSetup()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Fingerprint Setup Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdCustomerOptions_Click() Handles cmdCustomerOptions.Click
        Call WaitCursor()
        Try
            ' Built and disposed on each click, like the other dialogs, so no instance is kept
            ' between openings.
            Dim FormInstance3 = New frmOptions_CustomerSettings()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Settings Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdNetworkSetup_Click() Handles cmdNetworkSetup.Click
        Call WaitCursor()
        Try
            ' ShowDialog holds control here until the dialog closes, then disposal and cursor
            ' restore follow in order.
            Dim FormInstance3 = New frmOptions_NetworkSetup()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Network Setup Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub

    Private Sub cmdTaxOptions_Click() Handles cmdTaxOptions.Click
        Call WaitCursor()
        Try
            ' Follows the same pattern as the other dialogs; errors are tagged "Loading Tax
            ' Settings Dialog".
            Dim FormInstance3 = New frmOptions_TaxSettings()
            With FormInstance3
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Tax Settings Dialog", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
 
End Class
