' Hosts a report viewer control (crvDisplay) under a command bar whose buttons drive it. On load
' it reads toolbar colour settings from the Video_Junky.config file in the startup folder. The
' buttons toggle the group tree, print, export, close the form, move between pages (refreshing the
' page label after each move) and switch the form between translucent and opaque. Every handler
' calls WaitCursor before a Try block and passes any exception to AppErrors with a short action
' label and the form name, so errors are reported and not rethrown.
Partial Public Class frmReportViewer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Code For Form Load - Setting Colour Scheme "

    ''' <summary>
    ''' Runs once when the form first loads, so the config-driven colours apply before the user sees
    ''' the toolbar.
    ''' </summary>
    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetColourScheme()
    End Sub

    ''' <summary>
    ''' Friend lets other code in the assembly reapply the scheme later; nothing changes unless
    ''' EnableColourScheme reads exactly "TRUE", so otherwise the designer's toolbar look stays.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim clsConfigSetting As New clsConfigSettingClass
            clsConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If clsConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' FromHtml takes values such as "#336699" or "Red"; a value it cannot parse
                    ' throws, and the catch below reports it after the two properties above have
                    ' already been set.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Repaints the form so the new toolbar colour shows at once.
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString())
        End Try
    End Sub

#End Region

#Region " Code For Tree View "

    Private Sub cmdTreeView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTreeView.Click
        WaitCursor()
        Try
            'If the command bar is unchecked
            If Me.cmdTreeView.Checked = False Then
                'Set the tree view to True
                Me.crvDisplay.DisplayGroupTree = True
                'Set the command bar to checked
                Me.cmdTreeView.Checked = True
            Else
                'Set the tree view to False
                Me.crvDisplay.DisplayGroupTree = False
                'Set the command bar to unchecked
                Me.cmdTreeView.Checked = False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading Tree View", Me.Name.ToString())
        End Try
    End Sub

#End Region

#Region " Close and Print Forms From Here "

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()
        Try
            ' Any exception raised while the form closes is reported through AppErrors, not left
            ' unhandled.
            Me.Close()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Closing", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        WaitCursor()
        Try
            ' The viewer handles printing itself; this handler only forwards the click.
            Me.crvDisplay.PrintReport()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Printing", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdExportReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExportReport.Click
        WaitCursor()
        Try
            Me.crvDisplay.ExportReport()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Exporting Report", Me.Name.ToString())
        End Try
    End Sub

#End Region

#Region " Navigation Code For Crystal Report "

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        WaitCursor()
        Try
            ' The label is rebuilt from the viewer after the move; for example, landing on page 3
            ' shows "Page 3".
            Me.crvDisplay.ShowNextPage()
            Me.lblPageNumber.Text = "Page " & Me.crvDisplay.GetCurrentPageNumber()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Next Page", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        WaitCursor()
        Try
            Me.crvDisplay.ShowPreviousPage()
            Me.lblPageNumber.Text = "Page " & Me.crvDisplay.GetCurrentPageNumber()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Last Page", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Despite the button's name, this jumps to the first page.
    ''' </summary>
    Private Sub cmdLastBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLastBack.Click
        WaitCursor()
        Try
            Me.crvDisplay.ShowFirstPage()
            Me.lblPageNumber.Text = "Page " & Me.crvDisplay.GetCurrentPageNumber()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "First Page", Me.Name.ToString())
        End Try
    End Sub

    Private Sub cmdLastNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLastNext.Click
        WaitCursor()
        Try
            Me.crvDisplay.ShowLastPage()
            Me.lblPageNumber.Text = "Page " & Me.crvDisplay.GetCurrentPageNumber()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Last Page", Me.Name.ToString())
        End Try
    End Sub

#End Region

#Region " Transparent Code "

    Private Sub cmdMakeTransparent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMakeTransparent.Click
        WaitCursor()
        Try
            If Me.cmdMakeTransparent.Checked = False Then
                ' Opacity 0.3 leaves the form 30% opaque so windows behind it show through, and 1
                ' restores it; Checked records which state is active.
                Me.Opacity = 0.3
                Me.cmdMakeTransparent.Checked = True
            Else
                Me.Opacity = 1
                Me.cmdMakeTransparent.Checked = False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Make Transparent", Me.Name.ToString())
        End Try
    End Sub

#End Region


End Class
