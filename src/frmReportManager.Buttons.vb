' Handles the report manager's buttons and report tree. Category buttons pass their caption to
' ShowReportList. Double-clicking a tree node or clicking Load Report runs that node through
' RunReport. ShowReport displays a report in a modal viewer, and errors go to AppErrors.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the report to a new viewer at zoom 1 and sets the page label. The group tree and its
    ''' toggle button both follow ShowGroupTree. Using disposes the viewer once its dialog closes.
    ''' </summary>
    Private Sub ShowReport(ByRef Report As ReportDocument, ByVal ShowGroupTree As Boolean)
        Try


            Using frmReportViewer As New frmReportViewer

            With frmReportViewer
                .crvDisplay.ReportSource = Report
                .crvDisplay.Zoom(1)
                .lblPageNumber.Text = "Page " & .crvDisplay.GetCurrentPageNumber
                .cmdTreeView.Checked = ShowGroupTree
                .crvDisplay.DisplayGroupTree = ShowGroupTree
                .Refresh()
                .ShowDialog()
            End With
            End Using

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Report Viewer", Me.Name.ToString)

        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles cmdClose.Click

        Close()

    End Sub

    ''' <summary>
    ''' The button's caption is the argument, so renaming the caption changes what ShowReportList
    ''' receives; the other category buttons work the same way.
    ''' </summary>
    Private Sub cmdCusReports_Click() Handles cmdCusReports.Click

        ShowReportList(cmdCusReports.Text)

    End Sub

    Private Sub cmdRentals_Click() Handles cmdRentals.Click

        ShowReportList(cmdRentals.Text)

    End Sub

    Private Sub cmdReservations_Click() Handles cmdReservations.Click

        ShowReportList(cmdReservations.Text)

    End Sub


    Private Sub cmdRevenue_Click() Handles cmdRevenue.Click

        ShowReportList(cmdRevenue.Text)

    End Sub

    Private Sub trvReportList_DoubleClick(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles trvReportList.DoubleClick

        If Me.trvReportList.SelectedNode Is Nothing Then Exit Sub

        ' A node with no descendants at any depth counts as a report, so group nodes are ignored;
        ' CanSelectReport must also be true.
        If Me.trvReportList.SelectedNode.GetNodeCount(True) = 0 AndAlso CanSelectReport Then

            'Send the name of the report to the subroutine

            RunReport(trvReportList.SelectedNode.Text)

        End If

    End Sub

    Private Sub cmdLoadReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadReport.Click

        Try

            If Me.trvReportList.SelectedNode Is Nothing Then Exit Sub

            If Me.trvReportList.SelectedNode.GetNodeCount(True) = 0 AndAlso CanSelectReport Then

                'Send the name of the report to the subroutine

                RunReport(trvReportList.SelectedNode.Text)

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading Report", Me.Name)
        Finally
            ' This is in Finally, so it also runs after Exit Sub or when RunReport throws.
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdTransactions_Click() Handles cmdTransactions.Click

        ShowReportList(cmdTransactions.Text)

    End Sub

End Class
