' A report window that draws a chart from the first two columns of a DataSet's first table in its
' GraphControl and can print-preview that chart. A caller fills the chart through GenerateGraph
' before showing the form. The print-preview button then renders whatever GraphControl currently
' holds onto a landscape page.
Option Strict Off
Option Explicit On
Public Class frmReports_Graph

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmReports_Graph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
    End Sub

    Private Sub frmReports_Graph_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Clears and refills GraphControl from MyDS. Column 0 of each row becomes the axis label and
    ''' column 1 the value. Returns True when items were drawn, and False when the table has no rows
    ''' or an error was reported.
    ''' </summary>
    Friend Function GenerateGraph(ByVal ChartTitle As String, _
                                    ByVal XAxisLabel As String, _
                                    ByVal YAxisLabel As String, _
                                    ByVal IsGraph3D As Boolean, _
                                    ByVal ChartType As NETXP.Controls.GraphType, _
                                    ByRef MyDS As DataSet) As Boolean
        Try

            ' An empty table returns False before GraphControl is touched, so the previous chart
            ' stays on screen.
            If MyDS.Tables(0).Rows.Count > 0 Then

                With GraphControl
                    .GraphItems.Clear()
                    .Text = ChartTitle
                    .XAxisLabel = XAxisLabel
                    .YAxisLabel = YAxisLabel

                    ' ChartType is matched against the integer codes 0 and 1, not against the enum
                    ' member names.
                    Select Case ChartType

                        Case 0 'Horizontal Bar Chart
                            .Type = NETXP.Controls.GraphType.HorizontalBarChart

                            Dim MyGraphItem As NETXP.Controls.GraphItem
                            Dim I As Integer

                            For I = 0 To MyDS.Tables(0).Rows.Count - 1
                                MyGraphItem = New NETXP.Controls.GraphItem
                                ' With Option Strict Off these cells are converted at run time. A
                                ' cell that cannot convert, such as a null value, throws and is
                                ' handled by the Catch below.
                                MyGraphItem.AxisLabel = MyDS.Tables(0).Rows(I).Item(0)
                                MyGraphItem.Value = MyDS.Tables(0).Rows(I).Item(1)
                                MyGraphItem.ShowValueOnTop = True
                                MyGraphItem.BarColor = System.Drawing.Color.Black
                                MyGraphItem.GradientBottom = System.Drawing.Color.SteelBlue
                                MyGraphItem.GradientTop = System.Drawing.Color.AliceBlue
                                .GraphItems.Add(MyGraphItem)
                            Next I

                        Case 1 'Line Chart
                            .Type = NETXP.Controls.GraphType.LineChart

                            Dim MyGraphItem As NETXP.Controls.GraphItem
                            Dim MaxValue As Double
                            Dim I As Integer

                            For I = 0 To MyDS.Tables(0).Rows.Count - 1
                                MyGraphItem = New NETXP.Controls.GraphItem
                                MyGraphItem.AxisLabel = MyDS.Tables(0).Rows(I).Item(0)
                                ' Points are numbered from 1 in row order, so three rows sit at X
                                ' = 1, 2 and 3.
                                MyGraphItem.X = I + 1
                                MyGraphItem.Y = MyDS.Tables(0).Rows(I).Item(1)
                                MyGraphItem.ShowValueOnTop = True
                                MyGraphItem.BarColor = System.Drawing.Color.Black
                                MyGraphItem.GradientBottom = System.Drawing.Color.SteelBlue
                                MyGraphItem.GradientTop = System.Drawing.Color.AliceBlue
                                .GraphItems.Add(MyGraphItem)

                                ' MaxValue starts at 0, so it only rises for positive values. For
                                ' the values 5, 12 and 8 it ends at 12, and if every value is
                                ' negative it stays 0.
                                If MaxValue < MyDS.Tables(0).Rows(I).Item(1) Then
                                    MaxValue = MyDS.Tables(0).Rows(I).Item(1)
                                End If
                            Next I
                            ' The axis ranges are sized to the data. Three rows with values 5, 12
                            ' and 8 give fMaxX = 3 and fMaxY = 12.
                            .fMaxX = MyDS.Tables(0).Rows.Count
                            .fMaxY = MaxValue

                        Case 2 'Pie Chart


                    End Select

                    'Is 3D ?
                    If IsGraph3D = True Then
                        ' This is set after the Select, so the 3D choice applies whatever branch
                        ' ran.
                        .Is3D = True
                    Else
                        .Is3D = False
                    End If
                End With

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After the error is reported, the function ends without a Return and so yields the
            ' Boolean default, False.
            AppErrors(ex.Message, ex.Source.ToString, "Generating Graph", Me.Name.ToString)
        End Try

    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click
        WaitCursor()
        Try
            Dim MyPrintForm As New clsPrintForm
            Dim MyFrmPrintPreview As New frmPrintPreview

            With MyFrmPrintPreview
                ' One PrintDocument is shared by the page setup, print dialog and preview.
                ' Landscape and any changes made in setup therefore carry through to both preview
                ' and print.
                Dim MyPrintDocument As System.Drawing.Printing.PrintDocument = MyPrintForm.PrintForm(GraphControl)

                MyPrintDocument.DefaultPageSettings.Landscape = True
                .PageSetup.Document = MyPrintDocument
                .PrintDialog.Document = MyPrintDocument
                .PrintPreviewControl1.Document = MyPrintDocument
                .PrintPreviewControl1.Zoom = 1.0
                ' ShowDialog blocks until the preview closes, so disposing right after it is done
                ' only once the user has finished.
                .ShowDialog()
                .Dispose()
                MyPrintDocument.Dispose()
            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Generating the print printpreview", Me.Name.ToString)
        Finally
            ' Runs even when an error occurs, so the wait cursor never stays on.
            RestoreCursor()
        End Try
    End Sub
End Class
