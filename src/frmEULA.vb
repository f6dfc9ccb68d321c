' Form with a close button whose toolbar colours can come from the config file beside the
' executable; the constructor does not call SetColourScheme, so it only takes effect when called
' separately.
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmEULA
    Inherits System.Windows.Forms.Form

#Region " FORM CODE "
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Friend Sub SetColourScheme()
        Try
            Dim cConfig As New clsConfigSettingClass

            cConfig.DocumentName = Application.StartupPath + "\Video_Junky.config"

            ' Only the exact string "TRUE" enables colouring, so "true" or any other value leaves
            ' the toolbar unchanged.
            If cConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If cConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ToolbarColour is parsed as an HTML colour, such as "#FF0000"; an unparseable
                    ' value throws and is passed to AppErrors.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing is the form's only action.
        Me.Close()
    End Sub

End Class
