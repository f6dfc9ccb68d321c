' Applies a user-chosen colour scheme to this form when it loads, reading the settings from a
' config file in the startup folder. The Load handler calls SetColourScheme. That method recolours
' the panel's controls and sets its gradient only when the EnableColourScheme setting is exactly
' "TRUE". Any exception is passed to AppErrors, so a bad setting cannot stop the form from
' opening.
#Region " Imports "

    Imports System.ComponentModel
    Imports System.IO
    Imports System.IO.StringWriter
    Imports System.Collections
    Imports System.Math
    Imports System.Drawing
    Imports System.Drawing.Drawing2D
    Imports CrystalDecisions.CrystalReports.Engine
	Imports CrystalDecisions.ReportSource
	Imports CrystalDecisions.Shared
	Imports System.Drawing.Printing

#End Region

Public Class frmMainPage


    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Events "

    Private Sub frmMainPage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Enable Colour Scheme
        SetColourScheme()

    End Sub

#End Region

#Region " Method Calls "

    ''' <summary>
    ''' Friend, so other code in the assembly can call this again to reapply the scheme after the
    ''' settings change.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try

            Dim XMLSettings As New clsConfigSettingClass
            XMLSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'Set ColourScheme
            If XMLSettings.MyGet("EnableColourScheme") = "TRUE" Then

                ' Only the panel's direct children are recoloured, so controls nested inside
                ' another container keep their colours.
                For Each ctl As Control In BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(XMLSettings.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four names leaves the current blend
                ' unchanged, but the font colours set above still apply.
                Select Case XMLSettings.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(XMLSettings.MyGet("EndColour")))
                End Select
                ' Repaints the form so the new gradient and font colours show at once.
                Me.Refresh()
            End If

        Catch ex As Exception

            ' Failures such as a colour string that FromHtml cannot parse are reported with this
            ' form's name rather than raised.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try
    End Sub

#End Region

End Class
