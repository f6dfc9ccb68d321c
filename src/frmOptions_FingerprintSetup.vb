' Lets the user view and edit the fingerprint identification options, which are kept in their own
' config file separate from the main application config. On load the form is first styled, then
' themed from the main config by SetColourScheme, then filled from the fingerprint file by
' LoadSettings. Save writes the same keys back, and LoadSettings reads them with the matching
' conversions. The UseFPIdentification checkbox enables or disables the four option groups, both
' after loading and whenever it is toggled. Closing the form writes nothing, so edits persist only
' when Save is pressed.
Imports NETXP.Controls
Imports VbPowerPack
Imports System.ComponentModel

Public Class frmOptions_FingerprintSetup

    Private Sub frmOptions_FingerprintSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Styling comes before the colour scheme, so the scheme's colours are applied over
        ' whatever the styling sets.
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Nothing is saved or confirmed here, so closing without pressing Save discards any edits.
    ''' </summary>
    Private Sub frmOptions_FingerprintSetup_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' The theme is read from the shared application config, not from the fingerprint file, and is
    ''' applied only when EnableColourScheme holds exactly the string "TRUE".
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim config As New clsConfigSettingClass
            config.DocumentName = Application.StartupPath & "\Video_Junky.config"


            If config.MyGet("EnableColourScheme") = "TRUE" Then

                If config.MyGet("CustomerToolBar") = "TRUE" Then

                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True

                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("ToolbarColour"))

                Else
                    CommandBar1.CustomBackground = False
                End If

                Dim Label As Control

                ' Every control in the panel gets the font colour, not only labels.
                For Each Label In BlendPanel1.Controls
                    Label.ForeColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four cases leaves the panel's current
                ' blend unchanged.
                Select Case config.MyGet("BlendDir")

                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(config.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(config.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(config.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(config.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If

        Catch myex As Exception
            ' An exception partway through leaves the settings applied so far in place, because
            ' nothing is rolled back.
            SubMain.AppErrors(myex.Message, myex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    Private Sub LoadSettings()
        'this procedure will read the config file and set the values.
        'another one will "save" the changed values

        Try


            Dim config As New clsConfigSettingClass
            config.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"

            With config
                ' Each value is converted with CBool, CInt or FromHtml, so a missing or malformed
                ' key throws. The remaining assignments below it are then skipped, and those
                ' controls keep their designer values.
                chbUseFPIdentification.Checked = CBool(.MyGet("UseFPIdentification"))
                tbxthreshhold.Value = CInt(.MyGet("threshhold"))
                tbxRotMaxId.Value = CInt(.MyGet("RotMaxId"))

                colMinutiaeColor.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("MinutiaeColor"))
                colMinutiaeMatchColor.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("MinutiaeMatchColor"))
                colSegmentsColour.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("SegmentsColor"))
                colSegmentsMatchColour.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("SegmentsMatchColor"))
                colDirectionsColor.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("DirectionsColor"))
                colDirectionsMatchColor.CenterColor = System.Drawing.ColorTranslator.FromHtml(config.MyGet("DirectionsMatchColor"))

                chbShowSegments.Checked = CBool(.MyGet("ShowSegments"))
                chbShowSegmentsMatched.Checked = CBool(.MyGet("ShowSegmentsMatched"))
                chbShowMinutiae.Checked = CBool(.MyGet("ShowMinutiae"))
                chbShowMinutiaeMatched.Checked = CBool(.MyGet("ShowMinutiaeMatched"))
                chbShowDirections.Checked = CBool(.MyGet("ShowDirections"))
                chbShowDirectionsMatched.Checked = CBool(.MyGet("ShowDirectionsMatched"))

            End With

            ' This repeats the CheckedChanged logic because setting Checked to the value it
            ' already holds raises no CheckedChanged event. Without it, the groups could stay out
            ' of step with the loaded value.
            If chbUseFPIdentification.Checked = False Then
                grpIdentificationSettings.Enabled = False 'threshhold and rot max id
                grpSegmentColours.Enabled = False
                grpMinutiaeColour.Enabled = False
                grpMinutiaeDirColour.Enabled = False
            Else
                grpIdentificationSettings.Enabled = True
                grpSegmentColours.Enabled = True
                grpMinutiaeColour.Enabled = True
                grpMinutiaeDirColour.Enabled = True

            End If


        Catch myex As Exception
            SubMain.AppErrors(myex.Message, myex.Source.ToString, "Loading Settings", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Key names must match those read in LoadSettings character for character, including
    ''' "threshhold", or the saved values will not be read back.
    ''' </summary>
    Private Sub Save()
        'saves the settings to the Xml Config file.

        Call SubMain.WaitCursor()

        Try
            ' This is re-enabled in Finally whether or not the writes succeed, so Save can be
            ' pressed again after a failure.
            cmdSave.Enabled = False 'so the user does not press save multiple times

            Dim config As New clsConfigSettingClass
            config.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"

            With config
                ' The Boolean is stored through MyPut and is read back with CBool in LoadSettings,
                ' so the two conversions must stay compatible.
                .MyPut("UseFPIdentification", CBool(chbUseFPIdentification.Checked))
                .MyPut("threshhold", tbxthreshhold.Value.ToString)
                .MyPut("RotMaxId", tbxRotMaxId.Value.ToString)
                ' GetHexColor produces the text that LoadSettings later parses with
                ' ColorTranslator.FromHtml.
                .MyPut("MinutiaeColor", SubMain.GetHexColor(colMinutiaeColor.CenterColor))
                .MyPut("MinutiaeMatchColor", SubMain.GetHexColor(colMinutiaeMatchColor.CenterColor))
                .MyPut("SegmentsColor", SubMain.GetHexColor(colSegmentsColour.CenterColor))
                .MyPut("SegmentsMatchColor", SubMain.GetHexColor(colSegmentsMatchColour.CenterColor))
                .MyPut("DirectionsColor", SubMain.GetHexColor(colDirectionsColor.CenterColor))
                .MyPut("DirectionsMatchColor", SubMain.GetHexColor(colDirectionsMatchColor.CenterColor))
                .MyPut("ShowMinutiae", CBool(chbShowMinutiae.Checked))
                .MyPut("ShowMinutiaeMatched", CBool(chbShowMinutiaeMatched.Checked))
                .MyPut("ShowSegments", CBool(chbShowSegments.Checked))
                .MyPut("ShowSegmentsMatched", CBool(chbShowSegmentsMatched.Checked))
                .MyPut("ShowDirections", CBool(chbShowDirections.Checked))
                .MyPut("ShowDirectionsMatched", CBool(chbShowDirectionsMatched.Checked))
            End With

        Catch myex As Exception
            ' Writes made before the failure are not undone, so the file can hold a mix of old and
            ' new values.
            SubMain.AppErrors(myex.Message, myex.Source.ToString, "Saving Colour Scheme", Me.Name.ToString)
        Finally
            cmdSave.Enabled = True
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Saving leaves the form open, so the user can keep editing or close it separately.
        Call Save()
    End Sub

    ''' <summary>
    ''' This must stay in step with the block at the end of LoadSettings, which sets the same four
    ''' groups from the same checkbox.
    ''' </summary>
    Private Sub chbUseFPIdentification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbUseFPIdentification.CheckedChanged
        If chbUseFPIdentification.Checked = False Then
            grpIdentificationSettings.Enabled = False 'threshhold and rot max id
            grpSegmentColours.Enabled = False
            grpMinutiaeColour.Enabled = False
            grpMinutiaeDirColour.Enabled = False
        Else
            grpIdentificationSettings.Enabled = True
            grpSegmentColours.Enabled = True
            grpMinutiaeColour.Enabled = True
            grpMinutiaeDirColour.Enabled = True

        End If
    End Sub
End Class
