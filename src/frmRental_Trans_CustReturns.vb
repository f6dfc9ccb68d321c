''' <summary>
''' Applies a configured colour scheme when the form loads. The Load handler calls SetColourScheme,
''' which reads settings from a config file in the application's startup folder and restyles the
''' toolbar, the text of the blend panel's controls and the panel's gradient. Nothing changes unless
''' EnableColourScheme is exactly "TRUE", and any failure goes to AppErrors instead of being thrown.
''' </summary>
Public Class frmRental_Trans_CustReturns

    Private Sub frmRental_Trans_CustReturns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetColourScheme()
    End Sub


    Friend Sub SetColourScheme()
        Dim Config As clsConfigSettingClass
        Dim ctl As Control

        Try
            Config = New clsConfigSettingClass
            Config.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The test is a case-sensitive string comparison, so "True" or "true" leaves the
            ' default look.
            If Config.MyGet("EnableColourScheme") = "TRUE" Then
                If Config.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(Config.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' keep their own ForeColor.
                For Each ctl In Me.BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(Config.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four names leaves the current gradient
                ' unchanged.
                Select Case Config.MyGet("BlendDir")
                    Case "Horizontal"

                        Me.BlendPanel1.Blend() = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(Config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                    Case "Vertical"

                        Me.BlendPanel1.Blend() = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(Config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                    Case "ForwardDiagonal"

                        Me.BlendPanel1.Blend() = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(Config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                    Case "BackwardDiagonal"

                        Me.BlendPanel1.Blend() = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(Config.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            ' A colour string that FromHtml cannot parse ends up here, and any settings applied
            ' before the failure stay in place.
            Call AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString())
        End Try

    End Sub

End Class
