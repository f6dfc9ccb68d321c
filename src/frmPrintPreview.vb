''' <summary>
''' Shows a print preview of the document held by PrintPreviewControl1, with command bar buttons for
''' page setup, printing and closing. On load it reads colour settings from the config file beside
''' the executable and recolours the command bar. Page setup and printing both act on the preview
''' control's Document, so settings chosen in page setup carry into the next print. Errors in these
''' handlers go to AppErrors instead of being raised.
''' </summary>
Public Class frmPrintPreview

    Private Sub frmPrintPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetColourScheme()
    End Sub
    Friend Sub SetColourScheme()
        'Purpose    :   CHANGE THE COMMAND BAR COLOUR FROM THE CONFIG FILE
        Try
            Dim clsConfig As New clsConfigSettingClass : clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Both flags must be exactly "TRUE"; any other value, such as "True", leaves the
            ' command bar as it is.
            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml takes values such as "#336699"; a value it cannot parse throws and
                    ' lands in the catch below.
                    CommandBar1.BackColor = ColorTranslator.FromHtml(clsConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPageSetup.Click
        ' Display page setup dialog
        Try
            With PageSetup
                ' Seed the dialog with the document's current defaults so it opens showing them.
                .PageSettings = PrintPreviewControl1.Document.DefaultPageSettings
            End With
            If PageSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only on OK do the edited settings become the document's defaults, which the
                ' preview and later prints use.
                PrintPreviewControl1.Document.DefaultPageSettings = PageSetup.PageSettings
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Page Setup", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' Binding the dialog to the preview's document means the printer chosen applies to
            ' that same document.
            PrintDialog.Document = PrintPreviewControl1.Document
            If PrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The preview may leave its own print controller on the document; this one prints.
                PrintPreviewControl1.Document.PrintController = New Printing.StandardPrintController
                PrintPreviewControl1.Document.Print()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Printing from custome print dialog", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        WaitCursor()
        Me.Close()
    End Sub

    Private Sub cmdNextPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNextPage.Click
        Try
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Page Setup", Me.Name.ToString)
        End Try
    End Sub
End Class
