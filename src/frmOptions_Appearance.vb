#Region " Option Explicit "

Option Explicit On

#End Region

''' <summary>
''' Options form for the startup sound, the customer search defaults and the colour scheme (blend
''' panels, font colour and toolbar colour), with values read from and written to the application's
''' config file. Nothing is cached between methods: each routine builds its own settings object on
''' the same file, so every read reflects what was last written there.
''' </summary>
Public Class frmOptions_Appearance

#Region " Form Events "

    'handles loading events for form
    Private Sub frmOptions_Appearance_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        'apply xp styling
        Call SubMain.StyleXP(Me)

        'load the current settings into form
        LoadSettings()

        'sets the controls for load colours in control panel
        SetControlColours()

        'sets the colour scheme for the application
        SetColourScheme()

    End Sub

    ''' <summary>
    ''' Closing does no work, so closing the form without clicking Save drops every change made on
    ''' it, including any previewed colours.
    ''' </summary>
    Private Sub frmOptions_Appearance_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

#End Region

#Region " Form Procedures "

    'loads the current settings for edit
    Private Sub LoadSettings()
        ' If any read or conversion below throws, the controls after the failing line keep their
        ' designer values and the error goes to AppErrors instead of stopping the form from
        ' loading.
        Try

            Dim cSetting As New clsConfigSettingClass
            ' The settings file is always Video_Junky.config in the application's startup folder;
            ' Save writes to this same path, so the names used with MyGet here must match the
            ' names used with MyPut.
            cSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'get settings from config
            With cSetting

                'setup form controls
                chbPlayStartSound.Checked = CBool(.MyGet("EnableStartupSong"))
                ' This is set explicitly because assigning Checked its current value raises no
                ' CheckedChanged event. For example, if the config holds False and the box starts
                ' unchecked, the group would otherwise never be synced.
                grpStartupSound.Enabled = chbPlayStartSound.Checked
                ' CBool on the line above throws when the stored value is not a Boolean string
                ' such as "True" or "False". In that case this line and the search defaults below
                ' are skipped.
                tbxStartupSound.Text = .MyGet("StartupSong")


                'set the customer search defaults
                cmbSearchBy.Text = .MyGet("CustSearchDefault_By")
                ' The search combos are filled from the stored text as it stands, with no check
                ' that the value is one of their items.
                cmbSearchType.Text = .MyGet("CustSearchDefault_Type")

            End With


        Catch ex As Exception
            ' Every handler in this form reports failures this way: message, source, a short
            ' action label and the form name.
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Setting", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the colour pickers and checkboxes from the config. Flags are compared with the exact
    ''' uppercase string "TRUE", which matches what Save writes through UCase. Other forms in the
    ''' assembly can also call it, because it is Friend.
    ''' </summary>
    Friend Sub SetControlColours()
        Try
            Dim cSetting As New clsConfigSettingClass
            cSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Any value other than exactly "TRUE", including "True" or a missing entry, takes the
            ' Else branch.
            If cSetting.MyGet("CustomerToolBar") = "TRUE" Then
                chbCustToolbar.Checked = True

                'enable the cust toolbar
                CommandBar1.CustomBackground = True
                CommandBar1.EnableCustomize = True

                ' The stored toolbar colour is only loaded when the custom toolbar is on.
                ' Otherwise the picker keeps its current colour and is disabled.
                colourToolBarColour.CenterColor = ColorTranslator.FromHtml(cSetting.MyGet("ToolbarColour"))

            Else
                chbCustToolbar.Checked = False
                colourToolBarColour.Enabled = False
            End If

            ' Font, blend direction and gradient colours load whatever the flags say, so they can
            ' be edited even while the scheme is switched off. Each value must be a string
            ' ColorTranslator.FromHtml can parse, or the lines after the failing one are skipped.
            colourFontColour.CenterColor = ColorTranslator.FromHtml(cSetting.MyGet("FontColour"))
            cmbBlendDir.Text = cSetting.MyGet("BlendDir")
            colourStart.CenterColor = ColorTranslator.FromHtml(cSetting.MyGet("StartColour"))
            colourEnd.CenterColor = ColorTranslator.FromHtml(cSetting.MyGet("EndColour"))

            ' The checkbox and the group are both set here, which keeps them consistent even when
            ' Checked does not change and so raises no event.
            If cSetting.MyGet("EnableColourScheme") = "TRUE" Then
                chbEnableCustomize.Checked = True
                grpColourScheme.Enabled = True

            Else
                chbEnableCustomize.Checked = False
                grpColourScheme.Enabled = False

            End If


        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Control Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    'sets the colour scheme for the application
    Friend Sub SetColourScheme()

        ' Declared outside the Try so the loop below can reuse it; it holds each child control of
        ' BlendPanel1 in turn.
        Dim ctl As Control

        Try
            Dim cSetting As New clsConfigSettingClass
            cSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Applies the saved scheme to this form's own panels and toolbar, but only when the
            ' scheme flag is exactly "TRUE". Otherwise the designer appearance stays and nothing
            ' is refreshed.
            If cSetting.MyGet("EnableColourScheme") = "TRUE" Then

                If cSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True

                    ' The toolbar colour is applied only when both the scheme flag and the toolbar
                    ' flag are "TRUE".
                    CommandBar1.BackColor = ColorTranslator.FromHtml(cSetting.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                'loop through form controls and set fontcolour
                For Each ctl In Me.BlendPanel1.Controls
                    ' Controls holds only the direct children of BlendPanel1, so controls nested
                    ' deeper and those on the other three panels keep their font colour.
                    ctl.ForeColor = ColorTranslator.FromHtml(cSetting.MyGet("FontColour"))
                Next

                ' The match is exact and case-sensitive on the text saved from cmbBlendDir, for
                ' example "Horizontal". Any other value, including an empty one, matches no case
                ' and leaves all four blends unchanged.
                Select Case cSetting.MyGet("BlendDir")

                    Case "Horizontal"
                        ' Each case gives all four panels the same style and the same pair of
                        ' colours, so they always show one gradient together.
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))
                End Select

                'update display
                Me.Refresh()

            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    'save button clicked
    Private Sub Save()
        ' The wait cursor is set before the Try, and the Finally always calls RestoreCursor, so it
        ' is restored even when a write fails.
        Call SubMain.WaitCursor()

        Try
            Dim cSetting As New clsConfigSettingClass
            cSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Save only writes to the config. It does not reapply the scheme, so saved colours
            ' appear on this form the next time SetColourScheme runs, such as on the next load.
            With cSetting

                'app settings
                .MyPut("EnableStartupSong", CBool(chbPlayStartSound.Checked))
                .MyPut("StartupSong", tbxStartupSound.Text.ToString)

                'colour scheme
                .MyPut("BlendDir", cmbBlendDir.Text)
                ' Colours are stored through GetHexColor, and SetControlColours and
                ' SetColourScheme read them back with ColorTranslator.FromHtml, so the two formats
                ' have to stay compatible.
                .MyPut("StartColour", SubMain.GetHexColor(colourStart.CenterColor))
                .MyPut("EndColour", SubMain.GetHexColor(colourEnd.CenterColor))
                .MyPut("FontColour", SubMain.GetHexColor(colourFontColour.CenterColor))
                ' The toolbar colour is written whether or not the custom toolbar is on, using
                ' whatever the disabled picker currently holds.
                .MyPut("ToolbarColour", SubMain.GetHexColor(colourToolBarColour.CenterColor))
                ' Boolean.ToString gives "True" or "False". UCase turns these into "TRUE" or
                ' "FALSE", the exact strings the load code compares against.
                .MyPut("CustomerToolBar", UCase(chbCustToolbar.Checked.ToString))
                .MyPut("EnableColourScheme", UCase(chbEnableCustomize.Checked.ToString))

                'search engine
                .MyPut("CustSearchDefault_By", cmbSearchBy.Text)
                .MyPut("CustSearchDefault_Type", cmbSearchType.Text)

            End With

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Colour Settings", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Previews the unsaved picker values on this form without writing to the config and without
    ''' checking the enable-scheme checkbox.
    ''' </summary>
    Private Sub cmdViewSettings_Click() Handles cmdViewSettings.Click
        Call SubMain.WaitCursor()

        Dim ctl As Control
        Dim StartColour, EndColour As Color


        Try
            ' Nothing for a Color structure is just its default value; both are overwritten right
            ' away by the picker colours.
            StartColour = Nothing
            EndColour = Nothing

            StartColour = colourStart.CenterColor
            EndColour = colourEnd.CenterColor

            ' This uses the item position instead of the text, so items 0 to 3 must stay in the
            ' order Horizontal, Vertical, ForwardDiagonal, BackwardDiagonal. SelectedIndex -1
            ' (nothing selected) changes no blend.
            Select Case cmbBlendDir.SelectedIndex
                Case 0
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, StartColour, EndColour)
                    Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, StartColour, EndColour)
                    Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, StartColour, EndColour)
                    Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, StartColour, EndColour)
                Case 1
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, StartColour, EndColour)
                    Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, StartColour, EndColour)
                    Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, StartColour, EndColour)
                    Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, StartColour, EndColour)
                Case 2
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, StartColour, EndColour)
                Case 3
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, StartColour, EndColour)
                    Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, StartColour, EndColour)
            End Select

            'loop through form controls and set fontcolour
            For Each ctl In Me.BlendPanel1.Controls
                ctl.ForeColor = colourFontColour.CenterColor
            Next

            ' BackColor is set even when CustomBackground is False, so the chosen colour is stored
            ' on the bar but only shown when the custom toolbar checkbox is ticked.
            CommandBar1.CustomBackground = chbCustToolbar.Checked
            CommandBar1.EnableCustomize = True
            CommandBar1.BackColor = colourToolBarColour.CenterColor


        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "View Colour Settings", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub chbPlayStartSound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPlayStartSound.CheckedChanged
        ' Keeps the sound group usable only while the startup sound is enabled; LoadSettings sets
        ' the same state once at load.
        grpStartupSound.Enabled = chbPlayStartSound.Checked
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Close raises the empty Closing handler above; nothing is saved here.
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


    ''' <summary>
    ''' This handler also runs when code sets chbCustToolbar.Checked to a new value, as LoadSettings
    ''' and the restore button do.
    ''' </summary>
    Private Sub chbCustToolbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCustToolbar.CheckedChanged
        colourToolBarColour.Enabled = chbCustToolbar.Checked
    End Sub

    Private Sub chbEnableCustomize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbEnableCustomize.CheckedChanged
        Call SubMain.WaitCursor()

        Try
            ' CheckState converts to Boolean as Unchecked gives False, and Checked or
            ' Indeterminate give True.
            grpColourScheme.Enabled = CType(chbEnableCustomize.CheckState, Boolean)
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Enabling Customization", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Resets the preview and the pickers to defaults: a horizontal SteelBlue-to-White blend, a
    ''' Gray toolbar colour, a black font and the custom toolbar and scheme switched off. These
    ''' reach the config only if Save is clicked afterwards.
    ''' </summary>
    Private Sub cmdRestoreSettings_Click() Handles cmdRestoreSettings.Click
        Call SubMain.WaitCursor()
        Dim ctl As Control
        Dim FontColor As Color

        Try
            FontColor = Nothing
            Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Color.SteelBlue, Color.White)
            Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Color.SteelBlue, Color.White)
            Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Color.SteelBlue, Color.White)
            Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Color.SteelBlue, Color.White)

            ' The text must match one of the labels SetColourScheme checks, so that a later Save
            ' and load picks the horizontal case.
            cmbBlendDir.Text = "Horizontal"
            colourStart.CenterColor = Color.SteelBlue
            colourEnd.CenterColor = Color.White
            colourToolBarColour.CenterColor = Color.Gray

            CommandBar1.CustomBackground = False

            ' Changing Checked from True raises chbCustToolbar_CheckedChanged, which also disables
            ' the toolbar colour picker.
            chbCustToolbar.Checked = False
            colourToolBarColour.Enabled = False
            colourFontColour.CenterColor = Color.Black

            'loop through form controls and set fontcolour
            For Each ctl In Me.BlendPanel1.Controls
                ' As elsewhere, this covers only the direct children of BlendPanel1.
                ctl.ForeColor = colourFontColour.CenterColor
            Next

            ' Unticking raises chbEnableCustomize_CheckedChanged, which disables the colour scheme
            ' group; if the box was already unticked, no event fires.
            chbEnableCustomize.Checked = False
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Restoring Colour Scheme", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub


    Private Sub cmdOpenMusicFile_Click() Handles cmdOpenMusicFile.Click
        Call SubMain.WaitCursor()

        Try
            ' FileName is cleared first so that a cancelled dialog leaves it empty and the text
            ' box below keeps its old path.
            OpenMusicFile.FileName = ""
            OpenMusicFile.ShowDialog()

            If OpenMusicFile.FileName <> "" Then
                tbxStartupSound.Text = OpenMusicFile.FileName.ToString
            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Browse for Startup Sound", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdPlaySound_Click() Handles cmdPlaySound.Click
        Call SubMain.WaitCursor()

        Try
            ' Process.Start hands the path to the shell, which opens it with the program
            ' associated with that file type. An empty or missing path throws and is reported
            ' through AppErrors.
            System.Diagnostics.Process.Start(tbxStartupSound.Text)
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Play Startup Sound", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try


    End Sub

#End Region

End Class
