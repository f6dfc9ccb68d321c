''' <summary>
''' Dialog that shows the text passed to ShowMsg and closes on request.
''' </summary>
Public Class frmSMS_NewSMS

    Friend Sub ShowMsg(ByVal Msg As String)
        Me.lblMessage.Text = Msg
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
