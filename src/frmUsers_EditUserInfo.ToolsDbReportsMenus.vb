' Menu handlers that tick or clear whole groups of the form's check boxes in one click, with a
' select-all and an unselect-all handler for each of four groups: transactions, tools, database
' and reports. Each handler only assigns Checked on the boxes of its own group, so the groups
' never affect each other. No handler reads the current state first, and running one twice leaves
' the boxes as after once. The two handlers of a group list the same boxes, so a box added to a
' group must go into both or the menu pair will fall out of step.
Partial Public Class frmUsers_EditUserInfo
    Inherits System.Windows.Forms.Form

#Region " Transactions "

    ''' <summary>
    ''' Ticks all twelve transaction boxes, from rental and return actions through reservations and
    ''' receipts to sales.
    ''' </summary>
    Private Sub mnuTrans_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTrans_SelectAll.Click

        Me.chbNewRenTrans.Checked = True
        Me.chbVoidRenTrans.Checked = True
        Me.chbSwopRentalItem.Checked = True
        Me.chbFastReturns.Checked = True
        Me.chbBulkReturns.Checked = True
        Me.chbCustReturns.Checked = True
        Me.chbUnreturnRental.Checked = True
        Me.chbNewReservation.Checked = True
        Me.chbEditReservation.Checked = True
        Me.chbPrintReceipts.Checked = True
        Me.chbNewSale.Checked = True
        Me.chbVoidSale.Checked = True

    End Sub

    ''' <summary>
    ''' Clears the same twelve boxes that the select-all handler above ticks, in the same order.
    ''' </summary>
    Private Sub mnuTrans_unSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTrans_unSelectAll.Click

        Me.chbNewRenTrans.Checked = False
        Me.chbVoidRenTrans.Checked = False
        Me.chbSwopRentalItem.Checked = False
        Me.chbFastReturns.Checked = False
        Me.chbBulkReturns.Checked = False
        Me.chbCustReturns.Checked = False
        Me.chbUnreturnRental.Checked = False
        Me.chbNewReservation.Checked = False
        Me.chbEditReservation.Checked = False
        Me.chbPrintReceipts.Checked = False
        Me.chbNewSale.Checked = False
        Me.chbVoidSale.Checked = False

    End Sub

#End Region

#Region " Tools "

    ''' <summary>
    ''' Ticks all ten tool boxes, which include the user-management and SMS boxes.
    ''' </summary>
    Private Sub mnuTools_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTools_SelectAll.Click

        Me.chbOptions.Checked = True
        Me.chbPrintBClbls.Checked = True
        Me.chbCreatePromo.Checked = True
        Me.chbEditPromo.Checked = True
        Me.chbCreateUsers.Checked = True
        Me.chbEditUsers.Checked = True
        Me.chbVjErrViewer.Checked = True
        Me.chbSendSMS.Checked = True
        Me.chbReadSMS.Checked = True
        Me.chbCreateSMSTemplates.Checked = True

    End Sub

    ''' <summary>
    ''' Mirror of the tools select-all handler: the same ten boxes set to False.
    ''' </summary>
    Private Sub mnuTools_unSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTools_unSelectAll.Click

        Me.chbOptions.Checked = False
        Me.chbPrintBClbls.Checked = False
        Me.chbCreatePromo.Checked = False
        Me.chbEditPromo.Checked = False
        Me.chbCreateUsers.Checked = False
        Me.chbEditUsers.Checked = False
        Me.chbVjErrViewer.Checked = False
        Me.chbSendSMS.Checked = False
        Me.chbReadSMS.Checked = False
        Me.chbCreateSMSTemplates.Checked = False

    End Sub

#End Region

#Region " DB "

    ''' <summary>
    ''' Ticks the four database boxes.
    ''' </summary>
    Private Sub mnuDB_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDB_SelectAll.Click

        Me.chbBackupDB.Checked = True
        Me.chbRestoreDB.Checked = True
        Me.chbCompact.Checked = True
        Me.chbChangeDBPWds.Checked = True

    End Sub

    ''' <summary>
    ''' Clears the four database boxes.
    ''' </summary>
    Private Sub mnuDB_unSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDB_unSelectAll.Click

        Me.chbBackupDB.Checked = False
        Me.chbRestoreDB.Checked = False
        Me.chbCompact.Checked = False
        Me.chbChangeDBPWds.Checked = False

    End Sub

#End Region

#Region " Reports "

    ''' <summary>
    ''' Ticks the five report boxes.
    ''' </summary>
    Private Sub mnuReports_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReports_SelectAll.Click

        Me.chbCust.Checked = True
        Me.chbRentals.Checked = True
        Me.chbReserve.Checked = True
        Me.chbTrans.Checked = True
        Me.chbRevenue.Checked = True

    End Sub

    ''' <summary>
    ''' Clears the five report boxes set by the handler above.
    ''' </summary>
    Private Sub mnuReports_unSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReports_unSelectAll.Click

        Me.chbCust.Checked = False
        Me.chbRentals.Checked = False
        Me.chbReserve.Checked = False
        Me.chbTrans.Checked = False
        Me.chbRevenue.Checked = False

    End Sub

#End Region

End Class
