' Stand-in for the Crystal Reports engine and viewer (CrystalDecisions.*), which cannot be had: a report
' keeps the DataSet the code fills; the viewer shows the store header and the report's tables, one page
' each, and prints or exports that as text.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Friend ReadOnly Title As String, Tables As New List(Of DataTable)
        Friend Store As DataTable
        Private ReadOnly TableNames As String()

        Protected Sub New(ByVal title As String, ByVal tableNames As String())
            Me.Title = If(title, Me.GetType().Name)
            Me.TableNames = tableNames
        End Sub

        ' The report shows the tables it names, in that order, or with none named every table but the store's.
        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Store = dataSet.Tables("VJ_STORE_INFO")
            Tables.Clear()
            For Each table As DataTable In dataSet.Tables
                If table IsNot Store AndAlso (TableNames.Length = 0 OrElse TableNames.Contains(table.TableName, StringComparer.OrdinalIgnoreCase)) Then Tables.Add(table)
            Next
            Tables.Sort(Function(a, b) Array.IndexOf(TableNames, a.TableName).CompareTo(Array.IndexOf(TableNames, b.TableName)))
        End Sub

        ' The title and the store's details, one line per store row.
        Friend Function Header() As List(Of String)
            Header = New List(Of String)
            Header.Add(Title)
            If Store Is Nothing Then Exit Function
            For Each row As DataRow In Store.Rows
                Header.Add(String.Join("   ", Array.FindAll(Array.ConvertAll(row.ItemArray, AddressOf Convert.ToString), Function(s) s <> "")))
            Next
        End Function

        ' What the viewer shows, as lines of text: columns padded, or as CSV.
        Friend Function Lines(ByVal csv As Boolean) As List(Of String)
            Lines = Header()
            For Each table As DataTable In Tables
                Dim cells As New List(Of String())
                cells.Add(table.Columns.Cast(Of DataColumn).Select(Function(col) col.ColumnName).ToArray)
                For Each row As DataRow In table.Rows
                    cells.Add(Array.ConvertAll(row.ItemArray, AddressOf Convert.ToString))
                Next
                Dim widths As Integer() = Enumerable.Range(0, table.Columns.Count).Select(Function(c) cells.Max(Function(l) l(c).Length)).ToArray
                Lines.Add("")
                Lines.Add(table.TableName)
                For Each line As String() In cells
                    For c As Integer = 0 To line.Length - 1
                        line(c) = If(csv, """" & line(c).Replace("""", """""") & """", line(c).PadRight(widths(c)))
                    Next
                    Lines.Add(String.Join(If(csv, ",", "  "), line).TrimEnd)
                Next
            Next
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New()
            MyBase.New(Nothing, New String() {})
        End Sub

        Public Sub New(ByVal title As String, ByVal ParamArray tableNames As String())
            MyBase.New(title, tableNames)
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Panel
        ''' <summary>
        ''' None of these fields is ever read, and the viewer has no toolbar. A Show... flag hides
        ''' no button, and ActiveViewIndex selects nothing. In the library's viewer, the Show...
        ''' flags show or hide toolbar buttons.
        ''' </summary>
        Public ActiveViewIndex As Integer, ShowCloseButton, ShowExportButton, ShowGotoPageButton, ShowGroupTreeButton, ShowPageNavigateButtons, ShowPrintButton, ShowRefreshButton As Boolean
        Private ReadOnly lblHeader As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4), .Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)}
        Private WithEvents trvGroups As New TreeView With {.Dock = DockStyle.Left, .Width = 180, .Visible = False, .HideSelection = False}
        Private WithEvents grdPage As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .BackgroundColor = Color.White}
        Private Report As CrystalReports.Engine.ReportDocument, Page As Integer

        Public Sub New()
            Controls.AddRange(New Control() {grdPage, trvGroups, lblHeader})
        End Sub

        Public Property ReportSource As Object
            Get
                Return Report
            End Get
            Set(ByVal value As Object)
                ' The library's viewer also accepts a report file path as ReportSource. Here a
                ' path fails on the conversion to ReportDocument.
                Report = value
                trvGroups.Nodes.Clear()
                lblHeader.Text = ""
                If Report IsNot Nothing Then
                    lblHeader.Text = String.Join(vbCrLf, Report.Header())
                    For Each table As DataTable In Report.Tables
                        trvGroups.Nodes.Add(table.TableName & " (" & table.Rows.Count & ")")
                    Next
                End If
                ShowFirstPage()
            End Set
        End Property

        Public WriteOnly Property DisplayGroupTree As Boolean
            Set(ByVal value As Boolean)
                trvGroups.Visible = value
            End Set
        End Property

        ' The page always fills the viewer's width.
        Public Sub Zoom(ByVal ZoomLevel As Integer)
        End Sub

        Private Sub ShowPage(ByVal index As Integer)
            Page = Math.Max(0, Math.Min(index, trvGroups.Nodes.Count - 1))
            grdPage.DataSource = Nothing
            If trvGroups.Nodes.Count = 0 Then Exit Sub
            grdPage.DataSource = Report.Tables(Page)
            trvGroups.SelectedNode = trvGroups.Nodes(Page)
        End Sub

        Private Sub trvGroups_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles trvGroups.AfterSelect
            If e.Node.Index <> Page Then ShowPage(e.Node.Index)
        End Sub

        Private Sub grdPage_Bound(ByVal sender As Object, ByVal e As EventArgs) Handles grdPage.HandleCreated, grdPage.DataBindingComplete
            grdPage.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Public Function GetCurrentPageNumber() As Integer
            Return Page + 1
        End Function

        Public Sub ShowFirstPage()
            ShowPage(0)
        End Sub

        Public Sub ShowLastPage()
            ShowPage(trvGroups.Nodes.Count - 1)
        End Sub

        Public Sub ShowNextPage()
            ShowPage(Page + 1)
        End Sub

        Public Sub ShowPreviousPage()
            ShowPage(Page - 1)
        End Sub

        ''' <summary>
        ''' Prints the text of Lines(False) in an 8-point monospace font, as many lines per page as
        ''' fit between the margins. The library's viewer prints the report's own layout instead.
        ''' </summary>
        Public Sub PrintReport()
            Dim lines As List(Of String) = Report.Lines(False), n As Integer
            Dim font As New Font(FontFamily.GenericMonospace, 8)
            Using doc As New System.Drawing.Printing.PrintDocument, dlgPrint As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                doc.DocumentName = Report.Title
                AddHandler doc.PrintPage, Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                                              Dim y As Single = e.MarginBounds.Top
                                              Do While n < lines.Count AndAlso y + font.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(lines(n), font, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += font.GetHeight(e.Graphics)
                                                  n += 1
                                              Loop
                                              e.HasMorePages = n < lines.Count
                                          End Sub
                If dlgPrint.ShowDialog(Me) = DialogResult.OK Then doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Offers only text or CSV, chosen by the file's extension. The library's viewer shows its
        ''' own export dialog with formats such as PDF.
        ''' </summary>
        Public Sub ExportReport()
            Using dlgSave As New SaveFileDialog With {.Filter = "Text (*.txt)|*.txt|Comma separated values (*.csv)|*.csv", .FileName = Report.GetType().Name}
                If dlgSave.ShowDialog(Me) = DialogResult.OK Then IO.File.WriteAllLines(dlgSave.FileName, Report.Lines(IO.Path.GetExtension(dlgSave.FileName).ToLower = ".csv"))
            End Using
        End Sub
    End Class
End Namespace
