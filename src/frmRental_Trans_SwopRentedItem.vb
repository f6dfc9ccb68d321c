' This form swaps an item that is out on rental for another copy, moving the open rental line and
' its income onto the new item. On load it applies the shared styling and reads colour settings
' from a config file. The save and swop buttons both call Save. Save checks the old tag, finds its
' open 'Out' rental line, looks up the new tag, and applies time, category and availability checks
' before asking the user to confirm. It then runs four statements in one transaction on the shared
' VJDBConn connection, which must already be open because it is never opened here.
Imports System.Data.OleDb
Imports VbPowerPack

Public Class frmRental_Trans_SwopRentedItem
    Private Sub frmRental_Trans_SwopRentedItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
    End Sub
    Private Sub frmRental_Trans_SwopRentedItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Settings come from Video_Junky.config in the startup folder and apply only when
    ''' EnableColourScheme is exactly "TRUE". The string compare is case sensitive. Any failure,
    ''' such as a colour string that ColorTranslator cannot parse, goes to AppErrors instead of
    ''' being thrown, so the form still opens.
    ''' </summary>
    Friend Sub SetColourScheme()
        'Screen color scheme
        Try
            Dim clsConfig As New clsConfigSettingClass

            clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then
                'Set toolbar
                If clsConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts HTML colour text such as "#336699" or a
                    ' named colour like "Red".
                    CommandBar1.BackColor = ColorTranslator.FromHtml(clsConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                'Set font for all the controls on the form
                Dim objCtrl As Control
                ' Only direct children of BlendPanel1 are recoloured, because Controls is not
                ' walked recursively, so controls nested inside other containers keep their font
                ' colour.
                For Each objCtrl In BlendPanel1.Controls
                    objCtrl.ForeColor = ColorTranslator.FromHtml(clsConfig.MyGet("FontColour"))
                Next

                'Set the startcolour and endcolour with the direction.
                Select Case clsConfig.MyGet("BlendDir")
                    ' A BlendDir value outside these four cases leaves the panel's existing blend
                    ' unchanged.
                    Case "Horizontal"
                        BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                End Select

                'Refresh the form after changing the colour
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Every failure path shows a balloon or message and exits without writing. Only the final
    ''' confirmed branch touches data, and it does so inside one transaction.
    ''' </summary>
    Private Sub Save()
        ' this procedure handles the saving of the records
        Try

            ' check for tag
            Dim cmd As New OleDbCommand("SELECT ITEM_ID FROM VJ_RENTAL_ITEMS WHERE (ITEM_REF = ?) ", VJDBConn)
            ' OleDb binds ? placeholders by position, so the parameter name is only a label and
            ' the order of AddWithValue calls is what matters.
            cmd.Parameters.AddWithValue("@ItemRef", tbxOldTag.Text)
            ' The value read is the first matching ITEM_ID, not a row count. When no row matches,
            ' ExecuteScalar returns Nothing, which converts to 0 and stops the swop.
            Dim Count As Integer = cmd.ExecuteScalar

            If Count = 0 Then
                BallonError("Video Junky", "Please check tag number.", tbxOldTag)
                Exit Sub
            End If

            ' Joins the item to its header for CATEGORY_ID and to its transaction line for price
            ' and status, with the transaction header supplying the rental time. Only lines still
            ' marked 'Out' qualify.
            Dim strSQL As String = "SELECT VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
            "VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_ITEM_HEADER.CATEGORY_ID, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
            "VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, " & _
            "VJ_RENTAL_ITEMS.TOTAL_INCOME " & _
            "FROM VJ_RENTAL_TRANS_HEADER RIGHT JOIN (VJ_RENTAL_ITEM_HEADER INNER JOIN " & _
            "(VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) " & _
            "ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  " & _
            "WHERE ( VJ_RENTAL_ITEMS.ITEM_REF  = ? ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'Out' )"

            Dim DAold As New OleDb.OleDbDataAdapter(strSQL, VJDBConn)
            DAold.SelectCommand.Parameters.AddWithValue("@ItemRef", tbxOldTag.Text)
            Dim dsold As New DataSet
            DAold.Fill(dsold)

            ' The tag exists but has no open 'Out' line, so there is nothing to swap.
            If dsold.Tables(0).Rows.Count = 0 Then
                BallonError("Video Junky", "Video junky cannot swop these items. The item to swop is currently in the store.", tbxOldTag)
            Else
                'get the vars for the item to swop out
                Dim dtLastUpdDte As Date = CDate(Format(dsold.Tables(0).Rows(0).Item("LAST_UPD_DTE"), "dd/MM/yyyy HH:mm"))
                Dim strItemToSwopID As String = dsold.Tables(0).Rows(0).Item("ITEM_ID")
                Dim strItemCatRental As String = dsold.Tables(0).Rows(0).Item("CATEGORY_ID")
                ' This is the price charged on the open line. It is taken off the old item's
                ' income and added to the new item's below.
                Dim dblItemRentalPrice As Double = CDbl(dsold.Tables(0).Rows(0).Item("RENTL_PRICE"))
                ' Only TITLE passes through NullHelper. A DBNull in the other columns makes the
                ' conversion throw, which lands in the outer Catch.
                Dim strItemTitle As String = NullHelper(dsold.Tables(0).Rows(0).Item("TITLE"))
                Dim strItemRentalTransID As String = dsold.Tables(0).Rows(0).Item("RENTAL_TRANS_ID")
                Dim dblItemTotalIncome As Double = CDbl(dsold.Tables(0).Rows(0).Item("TOTAL_INCOME"))

                ' get the new item data
                strSQL = "SELECT VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_ID, " & _
                        "VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEM_HEADER.CATEGORY_ID  " & _
                        "FROM VJ_RENTAL_ITEM_HEADER RIGHT JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID  " & _
                        "WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ? )"
                Dim DaNew As New OleDb.OleDbDataAdapter(strSQL, VJDBConn)
                DaNew.SelectCommand.Parameters.AddWithValue("@ItemRef", tbxNewTag.Text)
                Dim dsnew As New DataSet

                DaNew.Fill(dsnew)
                Dim strNewItemID As String
                Dim strNewItemCatRental As String
                Dim strNewItemStatus As String
                Dim strNewItemTitle As String
                Dim dblNewItemTotalIncome As Double
                ' Only the first row for the new tag is used; an unknown tag stops here with a
                ' balloon on the new tag box.
                If dsnew.Tables(0).Rows.Count > 0 Then
                    strNewItemID = dsnew.Tables(0).Rows(0).Item("ITEM_ID")
                    strNewItemCatRental = dsnew.Tables(0).Rows(0).Item("CATEGORY_ID")
                    strNewItemStatus = dsnew.Tables(0).Rows(0).Item("ITEM_RENTL_STATUS")
                    strNewItemTitle = dsnew.Tables(0).Rows(0).Item("TITLE")
                    dblNewItemTotalIncome = CDbl(dsnew.Tables(0).Rows(0).Item("TOTAL_INCOME"))
                Else
                    tbxNewTag.Focus()
                    BallonError("Video Junky: Swop Rental Items", "Please check tag number.", tbxNewTag)
                    Exit Sub
                End If

                ' DateDiff counts minute boundaries crossed. For example, an item rented at 10:00
                ' and swapped at 11:30 gives 90, which triggers the warning, while exactly 60 does
                ' not.
                If DateDiff(DateInterval.Minute, dtLastUpdDte, Now()) > 60 Then
                    Dim result As DialogResult = MessageBox.Show(strItemTitle & " was rented on " & Format(dtLastUpdDte, "dd MMMM yyyy HH:mm") & " (" & DateDiff(DateInterval.Minute, dtLastUpdDte, Now()) & " minutes ago)." & vbCrLf & vbCrLf & "Continue?", "Video Junky: Swop Rental Items", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If result = DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Matching categories let the existing RENTL_PRICE stay valid for the new item.
                ' Otherwise the user is told to void the line and start a new rental.
                If strItemCatRental <> strNewItemCatRental Then
                    BallonError("Video Junky", "Video junky cannot swop these items, the rental categories are not the same. You need to void this item and create a new rental transaction.", tbxNewTag)
                    Exit Sub
                End If

                ' The compare is against uppercase "OUT", which is the value this form writes to
                ' ITEM_RENTL_STATUS when it rents the new item out.
                If strNewItemStatus = "OUT" Then
                    BallonError("Video Junky", "Video junky cannot swop these items. The new item is currently rented out.", tbxNewTag)
                    Exit Sub
                End If

                Dim result2 As DialogResult = MessageBox.Show("You are about to swop " & strItemTitle & " with " & strNewItemTitle & "." & vbCrLf & vbCrLf & "Continue?", "Video Junky: Swop Rental Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result2 = DialogResult.Yes Then
                    'BeginTrans
                    Dim transX As OleDbTransaction
                    Dim record As Short
                    Dim StrSQLX As String
                    Dim MySQLCommand1 As OleDbCommand
                    Dim MySQLCommand2 As OleDbCommand
                    Dim MySQLCommand3 As OleDbCommand
                    Dim MySQLCommand4 As OleDbCommand

                    ' Once a transaction is pending, OleDb requires every command on this
                    ' connection to have Transaction set, so each command below is assigned transX
                    ' before it runs.
                    transX = VJDBConn.BeginTransaction()
                    Try
                        'update the oldtag so it is with the newTag
                        StrSQLX = "UPDATE VJ_RENTAL_TRANS_ITEMS " & _
                                " SET ITEM_ID = " & strNewItemID & " " & _
                            " WHERE (ITEM_ID = " & strItemToSwopID & ") " & _
                             "And ( RENTAL_TRANS_ID = " & strItemRentalTransID & " ) "

                        MySQLCommand1 = New OleDbCommand(StrSQLX, VJDBConn)

                        MySQLCommand1.Transaction = transX
                        record = MySQLCommand1.ExecuteNonQuery

                        'update the OLD ITEMS income and status
                        StrSQLX = "UPDATE VJ_RENTAL_ITEMS " & _
                               " SET ITEM_RENTL_STATUS = 'IN', TOTAL_INCOME = ?" & _
                           " WHERE (ITEM_ID = " & strItemToSwopID & ") "

                        MySQLCommand4 = New OleDbCommand(StrSQLX, VJDBConn)
                        ' Example: the old item's income is 50 and the line price is 10, so the
                        ' old item is stored as 40 and marked IN.
                        MySQLCommand4.Parameters.AddWithValue("@TotalIncome", dblItemTotalIncome - dblItemRentalPrice)

                        MySQLCommand4.Transaction = transX
                        record = record + MySQLCommand4.ExecuteNonQuery

                        'update the new ITEMS income and status
                        StrSQLX = "UPDATE VJ_RENTAL_ITEMS " & _
                               " SET ITEM_RENTL_STATUS = 'OUT', TOTAL_INCOME = ?" & _
                           " WHERE (ITEM_ID = " & strNewItemID & ") "

                        MySQLCommand2 = New OleDbCommand(StrSQLX, VJDBConn)
                        ' Continuing the example, a new item at 20 becomes 30 and is marked OUT,
                        ' so the 10 moves between the two items.
                        MySQLCommand2.Parameters.AddWithValue("@TotalIncome", dblNewItemTotalIncome + dblItemRentalPrice)

                        MySQLCommand2.Transaction = transX
                        record = record + MySQLCommand2.ExecuteNonQuery

                        ' Records which item replaced which and who did it, using CurrUser as
                        ' LAST_UPD_PSN.
                        StrSQLX = "INSERT INTO VJ_RENTAL_SWAP_HISTORY " & _
                        "(ITEM_ID, NEW_ITEM_ID, LAST_UPD_PSN) " & _
                        "VALUES (" & strItemToSwopID & " , " & strNewItemID & ", ?)"

                        MySQLCommand3 = New OleDbCommand(StrSQLX, VJDBConn)
                        MySQLCommand3.Parameters.AddWithValue("@LastUpdPsn", CurrUser)

                        MySQLCommand3.Transaction = transX
                        record = record + MySQLCommand3.ExecuteNonQuery

                        ' Commit runs only after all four statements succeed. The form is then
                        ' cleared and refocused on the old tag for the next swap.
                        transX.Commit()
                        MessageBox.Show("Rental swop completed successfully!", "Video Junky: Rental Swop", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tbxOldTag.Text = ""
                        tbxNewTag.Text = ""
                        tbxOldTag.Focus()
                    Catch Ex3 As Exception
                        ' Any failure undoes all four statements, so the rental line, both
                        ' statuses and both incomes stay consistent. The error is reported here,
                        ' so the outer Catch is not reached.
                        transX.Rollback()
                        AppErrors("Unable to process database transaction: " & Ex3.Message, Ex3.Source.ToString, "Swopping Rental", Me.Name.ToString())
                    End Try
                End If
            End If
        Catch ex2 As Exception
            AppErrors(ex2.Message, ex2.Source.ToString, "Swopping Rental", Me.Name.ToString())
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        'close
        WaitCursor()
        Close()
    End Sub
    ''' <summary>
    ''' The save and swop buttons both show the wait cursor and then run the same Save routine.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        WaitCursor()
        Save()
    End Sub
    ''' <summary>
    ''' Closes without the wait cursor, unlike cmdClose.
    ''' </summary>
    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Close()
    End Sub
    Private Sub cmdSwop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSwop.Click
        WaitCursor()
        Save()
    End Sub

End Class
