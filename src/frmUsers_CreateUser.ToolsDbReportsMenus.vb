' Menu handlers that check or clear whole groups of checkboxes on the form at once: ten tools
' boxes, four database boxes and five report boxes. Each group has a select-all and an
' unselect-all handler that set Checked on a fixed list of boxes. Handlers share no state beyond
' the checkboxes themselves, so they can run in any order.
Imports System.Windows.Forms
Imports System.Data.OleDb


Partial Public Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form

#Region " Menu "

    ''' <summary>
    ''' Setting Checked to the value it already holds changes nothing; a real change raises that
    ''' box's CheckedChanged event.
    ''' </summary>
    Private Sub mnuTools_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_SelectAll.Click
        chbOptions.Checked = True
        chbPrintBClbls.Checked = True
        chbCreatePromo.Checked = True
        chbEditPromo.Checked = True
        chbCreateUsers.Checked = True
        chbEditUsers.Checked = True
        chbVjErrViewer.Checked = True

        ' The SMS boxes are part of the tools group, so both the select and clear handlers list
        ' them.
        chbSendSMS.Checked = True
        chbReadSMS.Checked = True
        chbCreateSMSTemplates.Checked = True

    End Sub

    ''' <summary>
    ''' Mirrors the select-all list; a box added to only one list leaves the two menu items out of
    ''' step.
    ''' </summary>
    Private Sub mnuTools_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_unSelectAll.Click
        chbOptions.Checked = False
        chbPrintBClbls.Checked = False
        chbCreatePromo.Checked = False
        chbEditPromo.Checked = False
        chbCreateUsers.Checked = False
        chbEditUsers.Checked = False
        chbVjErrViewer.Checked = False

        chbSendSMS.Checked = False
        chbReadSMS.Checked = False
        chbCreateSMSTemplates.Checked = False

    End Sub

    ''' <summary>
    ''' Database group, separate from tools and reports.
    ''' </summary>
    Private Sub mnuDB_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_SelectAll.Click
        chbBackupDB.Checked = True
        chbRestoreDB.Checked = True
        chbCompact.Checked = True
        chbChangeDBPWds.Checked = True
    End Sub

    Private Sub mnuDB_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_unSelectAll.Click
        chbBackupDB.Checked = False
        chbRestoreDB.Checked = False
        chbCompact.Checked = False
        chbChangeDBPWds.Checked = False
    End Sub

    ''' <summary>
    ''' Report group of five boxes.
    ''' </summary>
    Private Sub mnuReports_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_SelectAll.Click
        chbCust.Checked = True
        chbRentals.Checked = True
        chbReserve.Checked = True
        chbTrans.Checked = True
        chbRevenue.Checked = True
    End Sub

    Private Sub mnuReports_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_unSelectAll.Click
        chbCust.Checked = False
        chbRentals.Checked = False
        chbReserve.Checked = False
        chbTrans.Checked = False
        chbRevenue.Checked = False
    End Sub

#End Region

End Class
