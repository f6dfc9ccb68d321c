' A customer birthdays form whose load handler calls StyleXP on the form and then SetColourScheme.
' SetColourScheme reads keyed settings from Video_Junky.config in the application's startup
' folder. It changes the look only when EnableColourScheme is "TRUE": the toolbar background, the
' text colour of the blend panel's controls, and the panel's gradient. Any error while applying
' the scheme is passed to AppErrors rather than stopping the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Public Class frmCustomer_BirthDays
    Inherits System.Windows.Forms.Form

    Private Sub frmCustomer_BirthDays_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call StyleXP(Me)

        Call SetColourScheme()

    End Sub
    Private Sub frmCustomer_BirthDays_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Flags must equal the exact string "TRUE", so "true" or a missing key counts as off. Colours
    ''' are parsed with ColorTranslator.FromHtml, so a malformed colour throws into the Catch and
    ''' keeps whatever changes were already made.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim _ConfigSetting As New clsConfigSettingClass
            Dim _Ctrl As Control
            '               Point to the Config File.
            _ConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' Check if Colour Scheme is Enabled.
            If _ConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then

                If _ConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then

                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor() = ColorTranslator.FromHtml(_ConfigSetting.MyGet("ToolbarColour"))
                Else
                    ' With the toolbar flag off, only CustomBackground is switched off and
                    ' BackColor is left as it was.
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Set Font Colours
                For Each _Ctrl In Me.BlendPanel1.Controls
                    _Ctrl.ForeColor() = ColorTranslator.FromHtml(_ConfigSetting.MyGet("FontColour"))
                Next

                ' A BlendDir value matching none of the four cases leaves the panel's existing
                ' blend unchanged.
                Select Case _ConfigSetting.MyGet("BlendDir")

                    Case "Horizontal"

                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                                                ColorTranslator.FromHtml(_ConfigSetting.MyGet("StartColour")), _
                                                ColorTranslator.FromHtml(_ConfigSetting.MyGet("EndColour")))
                    Case "Vertical"

                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("StartColour")), _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("EndColour")))

                    Case "ForwardDiagonal"

                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("StartColour")), _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("EndColour")))

                    Case "BackwardDiagonal"

                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("StartColour")), _
                                            ColorTranslator.FromHtml(_ConfigSetting.MyGet("EndColour")))

                End Select

                ' Repaints so the new blend and colours show at once, even when this is called
                ' after the form is visible.
                Me.Refresh()

            End If

        Catch ex As Exception
            ' Catch any Error Messages.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()


    End Sub
End Class
