''' <summary>
''' Shows the customer options stored in Video_Junky.config in the application folder, lets the user
''' change them and writes them back. On load the form is styled, then SetColourScheme applies
''' colours from the same file, then LoadSettings fills the checkboxes and the ID-length control.
''' Save is run by the Save button and writes the same five keys that LoadSettings reads. Each
''' method opens its own clsConfigSettingClass on that file, so the form keeps no config state
''' between calls. Errors are passed to AppErrors with a context label rather than raised.
''' </summary>
Public Class frmOptions_CustomerSettings

    Private Sub frmOptions_CustomerSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        LoadSettings()
    End Sub

    Private Sub frmOptions_CustomerSettings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

#Region "Colour_Scheme"

    ''' <summary>
    ''' Nothing is applied unless EnableColourScheme reads "TRUE". Every colour is parsed with
    ''' ColorTranslator.FromHtml, so a malformed value throws and skips every step after it.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim ctrl As Control
        Try
            Dim xml As clsConfigSettingClass = New clsConfigSettingClass
            xml.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If xml.MyGet("EnableColourScheme") = "TRUE" Then

                If xml.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(xml.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the panel's direct child controls get the font colour, because Controls
                ' holds no nested children.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(xml.MyGet("FontColour"))
                Next

                Dim strBlendDir As String = xml.MyGet("BlendDir")
                ' A BlendDir value that matches none of the four names leaves the panel's existing
                ' blend in place.
                If strBlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(xml.MyGet("StartColour")), ColorTranslator.FromHtml(xml.MyGet("EndColour")))
                ElseIf strBlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(xml.MyGet("StartColour")), ColorTranslator.FromHtml(xml.MyGet("EndColour")))
                ElseIf strBlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(xml.MyGet("StartColour")), ColorTranslator.FromHtml(xml.MyGet("EndColour")))
                ElseIf strBlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(xml.MyGet("StartColour")), ColorTranslator.FromHtml(xml.MyGet("EndColour")))
                End If

                Me.Refresh()

            End If
        Catch exc As System.Exception
            AppErrors(exc.Message, exc.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' CBool and CInt throw on a missing or unreadable value. The catch then leaves that control
    ''' and all later ones at their designer values.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim xml As clsConfigSettingClass = New clsConfigSettingClass
            xml.DocumentName = Application.StartupPath & "\Video_Junky.config"

            With xml
                chbCheckCustBDays.Checked = CBool(.MyGet("ShowCustBdaysOnStartup"))
                chbAutoActivateAccount.Checked = CBool(.MyGet("AutoActivateAccount"))
                chbRestrictIDtoNChars.Checked = CBool(.MyGet("RestrictIDtoNChars"))
                ' Setting Checked above raises CheckedChanged only when the value changes, so
                ' visibility is set here as well to cover an unchanged box.
                numIDChars.Visible = chbRestrictIDtoNChars.Checked
                numIDChars.Value = CInt(.MyGet("IDChars"))
                chbShowCommentOnRental.Checked = CBool(.MyGet("ShowCommentOnRental"))
            End With

        Catch exc As System.Exception
            AppErrors(exc.Message, exc.Source.ToString, "Loading Settings", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The button is disabled during the write. The Finally block enables it again and restores the
    ''' cursor even when the write fails.
    ''' </summary>
    Private Sub Save()
        Call WaitCursor()
        Try
            Try
                cmdSave.Enabled = False
                Dim xml As clsConfigSettingClass = New clsConfigSettingClass
                xml.DocumentName = Application.StartupPath & "\Video_Junky.config"

                With xml
                    ' LoadSettings reads these values back with CBool and CInt, so whatever MyPut
                    ' stores must convert back to those types.
                    .MyPut("ShowCustBdaysOnStartup", chbCheckCustBDays.Checked)
                    .MyPut("AutoActivateAccount", chbAutoActivateAccount.Checked)
                    .MyPut("RestrictIDtoNChars", chbRestrictIDtoNChars.Checked)
                    ' The count is saved even when restriction is off and the control is hidden.
                    .MyPut("IDChars", numIDChars.Value)
                    .MyPut("ShowCommentOnRental", chbShowCommentOnRental.Checked)

                End With
                cmdSave.Enabled = True
            Catch exc As System.Exception
                AppErrors(exc.Message, exc.Source.ToString, "Saving Colour Scheme", Me.Name.ToString)
            End Try
        Finally
            Call RestoreCursor()
            cmdSave.Enabled = True
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Keeps the ID-length control visible only while the restriction is checked. Its value is kept
    ''' while it is hidden.
    ''' </summary>
    Private Sub chbRestrictIDtoNChars_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRestrictIDtoNChars.CheckedChanged
        If chbRestrictIDtoNChars.checked = True Then
            numIDChars.Visible = True
        Else
            numIDChars.Visible = False
        End If
    End Sub
End Class
