' Applies a user-configurable colour scheme to this e-mail settings dialog and holds the load and
' save routines for its settings. On load the form applies XP styling and then SetColourScheme,
' which reads toolbar, font and gradient colours from the Video_Junky.config file in the
' application's startup folder. Each routine creates its own config reader pointed at that same
' file, so no reader state is shared between them. Failures are reported through AppErrors with a
' context label instead of being rethrown, so the dialog stays open.
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic
Public Class frmOptions_eMailSettings

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmOptions_eMailSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Make forms Appear in XP Style
        SubMain.StyleXP(Me)
        Me.SetColourScheme()
    End Sub
#Region "Close Form"
    Private Sub frmOptions_eMailSettings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
#End Region
#Region "Change Colour Scheme"
    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can re-apply the scheme to an
    ''' open form.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim colour As String
        Dim ctlControl As Control       ' Must be control class
        Try
            Dim myconfig As New clsConfigSettingClass
            myconfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Only the exact string "TRUE" turns the scheme on; any other value leaves the
            ' designer colours unchanged and skips the Refresh.
            If myconfig.MyGet("EnableColourScheme") = "TRUE" Then
                If myconfig.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' FromHtml accepts values such as "#336699" or a colour name; an unparsable
                    ' value throws, which the Catch reports, and changes already made stay in
                    ' place.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(myconfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Only the panel's direct child controls are recoloured; controls nested inside
                ' them keep their own ForeColor.
                For Each ctlControl In Me.BlendPanel1.Controls
                    ctlControl.ForeColor = ColorTranslator.FromHtml(myconfig.MyGet("FontColour"))
                Next
                ' A BlendDir matching none of the four names leaves the existing blend unchanged,
                ' though the toolbar and font colours are still applied.
                colour = myconfig.MyGet("BlendDir")
                If colour = "Horizontal" Then
                    With BlendPanel1
                        .Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    End With
                ElseIf colour = "Vertical" Then
                    With BlendPanel1
                        .Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    End With
                ElseIf colour = "ForwardDiagonal" Then
                    With BlendPanel1
                        .Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    End With
                ElseIf colour = "BackwardDiagonal" Then
                    With BlendPanel1
                        .Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    End With
                End If
                ' Repaints at once so the new gradient and colours show without waiting for
                ' another paint.
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region
#Region "Load Settings"
    Private Sub LoadSettings()
        ' The Finally block restores the cursor even when reading the config throws.
        SubMain.WaitCursor()
        Try
            Dim myconfig As New clsConfigSettingClass
            myconfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With myconfig
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading e-Mail Settings", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()
        End Try
    End Sub
#End Region
#Region "Save Settings"
    Private Sub Save()
        ' The wait cursor is likewise restored in Finally on both success and error.
        SubMain.WaitCursor()
        Try
            Dim myconfig As New clsConfigSettingClass
            myconfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With myconfig
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving e-Mail Settings", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()
        End Try
    End Sub
#End Region

End Class
