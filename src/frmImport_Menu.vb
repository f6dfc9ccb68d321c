''' <summary>
''' Acts as the import menu: its buttons open spreadsheet templates from a folder supplied by
''' GetConSet(1), show import forms modally, or launch tutorial programs from the startup folder. On
''' load, StyleXP runs first and then SetColourScheme. SetColourScheme reads a config file beside
''' the executable and recolours the command bar, the text of BlendPanel1's child controls and the
''' panel's gradient. Each button handler calls WaitCursor first and sends exceptions to AppErrors
''' with a context label and the form name, except the format 2 import, which shows the message in a
''' message box.
''' </summary>
Public Class frmImport_Menu

    Private Sub frmImport_Menu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call StyleXP(Me)
        Call SetColourScheme()
    End Sub

    Private Sub frmImport_Menu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


    ''' <summary>
    ''' Every setting is read by key through MyGet, and the flags must equal the string TRUE.
    ''' Colours are parsed by ColorTranslator.FromHtml, so values such as #336699 or a named colour
    ''' like Navy both work. An unparsable value throws into the Catch, and any colours already
    ''' applied before it stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim myconfig As New clsConfigSettingClass
            ' A new reader is created on each call, so edits to the file take effect the next time
            ' this runs.
            myconfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If myconfig.MyGet("EnableColourScheme") = "TRUE" Then
                'enable our custom colour scheme
                If myconfig.MyGet("CustomerToolBar") = "TRUE" Then
                    'change the tool bar colour
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("ToolbarColour"))
                Else
                    'DONT USE IT
                    Me.CommandBar1.CustomBackground = False
                End If
                'change font colour for controls
                For Each ctrls As Control In BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 change colour, so controls nested inside
                    ' other containers keep theirs. The font colour is read and parsed again for
                    ' each control.
                    ctrls.ForeColor = System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("FontColour"))
                Next
                'changing colours of backround
                Dim Direction As String = myconfig.MyGet("BlendDir")
                ' The direction must exactly match one of four strings. Any other value, including
                ' an empty one, leaves the current Blend unchanged while the other colours still
                ' apply.
                If Direction = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                ElseIf Direction = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                ElseIf Direction = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                ElseIf Direction = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                End If
                ' Repaints the form so the new gradient and colours appear at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdCust_OpenTemplate_Click() Handles cmdCust_OpenTemplate.Click
        Call WaitCursor()
        Try
            ' GetConSet(1) supplies the base folder, and a fixed relative path is appended to it.
            ' Process.Start then opens the .xls with whatever program the shell associates with
            ' that file type.
            Dim strxlTemplate As String = (GetConSet(1))
            System.Diagnostics.Process.Start(strxlTemplate & "\Database\Templates\CUSTOMERS.xls")
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Import Customer Template", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdRentalsF1_OpenTemplate_Click() Handles cmdRentalsF1_OpenTemplate.Click
        Call WaitCursor()
        Try
            Dim strxlTemplate As String = (GetConSet(1))
            System.Diagnostics.Process.Start(strxlTemplate & "\Database\Templates\RENTAL_ITEMS_FORMAT_1.xls")
        Catch ex As Exception
            'handles the Error
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Import Rental Template 1", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdRentalsF2_OpenTemplate_Click() Handles cmdRentalsF2_OpenTemplate.Click
        Call WaitCursor()
        Try
            Dim strxlTemplate As String = (GetConSet(1))
            System.Diagnostics.Process.Start(strxlTemplate & "\Database\Templates\RENTAL_ITEMS_FORMAT_2.xls")
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Import Rental Template 2", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdCust_Import_Click() Handles cmdCust_Import.Click
        Call WaitCursor()
        Try
            ' ShowDialog blocks until the import form closes, so the menu stays inactive during
            ' the import.
            With New frmImport_Customers
                .ShowDialog()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Import Customers", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdRentalsF1_Import_Click() Handles cmdRentalsF1_Import.Click
        Call WaitCursor()
        Try
            With New frmImport_RentalItems_Format1
                .ShowDialog()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Import Rentals Format 1", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdRentalsF2_Import_Click() Handles cmdRentalsF2_Import.Click
        Call WaitCursor()
        Try
            With New frmImport_RentalItems_Format2
                .ShowDialog()
            End With
        Catch ex As Exception
            ' Unlike the other handlers, this one shows only the exception message in a message
            ' box and does not call AppErrors.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmdRentalsF2_WatchVideo_Click() Handles cmdRentalsF2_WatchVideo.Click
        Call WaitCursor()
        Try
            ' The tutorial is a separate executable under the startup path. Finally calls
            ' RestoreCursor whether or not the launch succeeds.
            Process.Start(Application.StartupPath & "\Videos\Videos\Importing_Rentals.exe")
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Playing Import Rentals Video", Name)
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdCust_WatchVideo_Click() Handles cmdCust_WatchVideo.Click
        Call WaitCursor()
        Try
            ' The file name contains a space, and Process.Start treats the whole string as a
            ' single path.
            Process.Start(Application.StartupPath & "\Videos\Videos\Importing Customers.exe")
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Playing Import Customers Video", Name)
        Finally
            RestoreCursor()
        End Try
    End Sub
End Class
