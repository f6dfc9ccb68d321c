' Lets a user move a customer's reservation onto another item from the same rental, and swap it
' with another reservation if that item is already booked. The caller sets the Orig fields and
' then calls GetRentals, which lists the rental's other active items that will be back in time for
' the original reservation date. When the user picks one, Swop uses IsBooked to look for an
' existing reservation on that item and date, and keeps any match in the Swop fields. It then
' updates one or two VJ_RESERVATIONS rows inside a single transaction on the shared VJDBConn
' connection.
Imports System.Data.OleDb

Public Class frmReservations_Edit_ChangeTag

    ''' <summary>
    ''' Set by the caller before GetRentals; OrigCustRef, OrigItemID and OrigReserveDate together
    ''' identify the reservation row that Swop's first UPDATE moves, and OrigTagged is the flag
    ''' handed to the other reservation when swapping.
    ''' </summary>
    Friend OrigTagNo As String
    Friend OrigItemID As String
    Friend OrigReserveDate As Date
    Friend OrigTitle As String
    Friend OrigTagged As Boolean
    Friend OrigCustRef As String

    ''' <summary>
    ''' Filled only by IsBooked when the chosen item already has a reservation on the date; Swop's
    ''' second UPDATE uses them to move that reservation onto the original item.
    ''' </summary>
    Private SwopItemID As String
    Private SwopCustRef As String
    Private SwopTagged As Boolean
    Private SwopReserveDate As Date

    Private Sub frmReservations_Edit_ChangeTag_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)

        SetColourScheme()
    End Sub

    Private Sub frmReservations_Edit_ChangeTag_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads the config file in the application's startup folder, and only changes the toolbar when
    ''' EnableColourScheme is exactly "TRUE"; ToolbarColour is parsed as an HTML colour, so
    ''' "#FF0000" gives red.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim objConfig As New clsConfigSettingClass
            objConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then

                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                Me.Refresh()

            End If

        Catch ex As Exception
            ' A missing or bad setting is reported here instead of stopping the form from loading.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    'check if the item will return before the re-reservation date
    Private Function WillItemBeAvailable(ByRef ItemID As Int32, ByVal ReserveDate As Date) As Boolean
        ' If an exception is caught, nothing assigns the result, so the function returns False and
        ' the item is left out of the list.
        Dim strSql As String
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim myDS As DataSet
        Dim retDate As Date

        Try
            ' Looks only at rentals of this item that are still OUT; if several match, only the
            ' first row's due date is used.
            strSql = "SELECT VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE " & _
                                " FROM VJ_RENTAL_TRANS_ITEMS " & _
                                " WHERE ( VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & ItemID & " ) " & _
                                " AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )"

            myAdapter = New Data.OleDb.OleDbDataAdapter(strSql, VJDBConn)
            myDS = New DataSet
            myAdapter.Fill(myDS)

            'check if this item has been rented with a due back date after the new reservation
            If myDS.Tables(0).Rows.Count > 0 Then

                retDate = CDate(myDS.Tables(0).Rows(0)("RENTL_DUE_DTE"))

                ' Example: due back 10 May with a reservation on 8 May gives 8 < 10, so the item
                ' is rejected and a balloon appears; a reservation on 10 May is not earlier, so
                ' the item is accepted.
                If ReserveDate < retDate Then
                    BallonError("Video Junky: Reservations", "This Item will not be available. It's due back on the " & _
                                Format(retDate, "dd MMMM yyyy") & ".", lstviewRentalItems)
                    WillItemBeAvailable = False
                Else
                    WillItemBeAvailable = True
                End If

            Else
                WillItemBeAvailable = True
            End If

            myDS = Nothing
            myAdapter = Nothing

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Checking if the rental will be available", Me.Name.ToString)

        End Try
    End Function

    ''' <summary>
    ''' Runs the designer-built booking query with two positional parameters: item ID, then the
    ''' booking date as text.
    ''' </summary>
    Private Function IsBooked(ByVal ItemId As Long, ByVal BookingDate As String, ByVal Title As String) As Boolean

        Dim myDS As New DataSet

        ' Points the adapter at the shared connection on every call, so it runs against the open
        ' database session.
        Me.OleDbDA_BookingCheck.SelectCommand.Connection = VJDBConn

        OleDbSelectCommand1.Parameters(1).OleDbType = OleDb.OleDbType.VarWChar

        OleDbSelectCommand1.Parameters(0).Value = ItemId
        ' Swop passes OrigReserveDate converted with CType to String, so the text follows the
        ' current culture's date format and must match what the query compares against.
        OleDbSelectCommand1.Parameters(1).Value = BookingDate

        OleDbDA_BookingCheck.Fill(myDS)

        If myDS.Tables.Item(0).Rows.Count > 0 Then

            ' Only the first matching reservation is recorded; Swop later reads these values to
            ' build its second UPDATE.
            SwopItemID = myDS.Tables.Item(0).Rows(0).Item("ITEM_ID")
            SwopCustRef = myDS.Tables.Item(0).Rows(0).Item("CUST_REF")
            SwopReserveDate = CDate(myDS.Tables.Item(0).Rows(0).Item("RESERVE_DTE"))
            SwopTagged = CBool(myDS.Tables.Item(0).Rows(0).Item("TAGGED"))
            Return True
        Else
            Return False
        End If
    End Function

    Friend Sub GetRentals(ByVal TagNo As String)
        'Loads the other items of the same rental

        Try

            'clear the listview
            lstviewRentalItems.Items.Clear()

            'get the rental_id for the item
            Dim objCmd As New OleDb.OleDbCommand("SELECT RENTL_ID FROM VJ_RENTAL_ITEMS WHERE ITEM_REF = ?", VJDBConn)
            ' Appending "" turns a Nothing tag into an empty string, so the parameter always has a
            ' value.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("ITEM_REF", TagNo & ""))
            ' ExecuteScalar gives Nothing when no row matches, which CType turns into 0, so the
            ' next query then looks for rental ID 0.
            Dim intRentID As Integer = CType(objCmd.ExecuteScalar, Integer)

            'get rental items
            Dim strSql As String
            ' Excludes the current tag itself and any item whose ITEM_STATUS is not TRUE; the
            ' rental ID is an Integer, so it is concatenated into the SQL while the tag stays a
            ' parameter.
            strSql = "SELECT * FROM VJ_RENTAL_ITEMS WHERE ( RENTL_ID = " & _
                        intRentID & " ) And ( ITEM_REF <> ?) And (ITEM_STATUS = TRUE)"

            Dim myAdapter As OleDb.OleDbDataAdapter = New Data.OleDb.OleDbDataAdapter(strSql, VJDBConn)
            myAdapter.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("ITEM_REF", TagNo & ""))
            Dim myDS As DataSet = New DataSet
            myAdapter.Fill(myDS)

            If myDS.Tables(0).Rows.Count > 0 Then

                Dim i As Int32

                ' Each candidate is checked against the original reservation date; if every row is
                ' rejected, the list stays empty and the placeholder row below is not shown.
                For i = 0 To myDS.Tables(0).Rows.Count - 1

                    'check if the tag number will be available before the reservation date return date

                    If WillItemBeAvailable(myDS.Tables(0).Rows(i)("ITEM_ID"), OrigReserveDate) = True Then

                        'if there then add it to a listview
                        Dim itemIndex As Int32 = lstviewRentalItems.Items.Add(NullHelper(myDS.Tables(0).Rows(i)("ITEM_TYPE"))).Index
                        ' Column order matters: text is the item type, then SubItems 1 to 4 hold
                        ' title, item reference, rental status and ITEM_ID; Swop reads ITEM_ID
                        ' from SubItems(4) and the title from SubItems(1).
                        lstviewRentalItems.Items(itemIndex).ImageIndex = 0
                        lstviewRentalItems.Items(itemIndex).SubItems.Add(NullHelper(myDS.Tables(0).Rows(i)("TITLE")))
                        lstviewRentalItems.Items(itemIndex).SubItems.Add(NullHelper(myDS.Tables(0).Rows(i)("ITEM_REF")))
                        lstviewRentalItems.Items(itemIndex).SubItems.Add(myDS.Tables(0).Rows(i)("ITEM_RENTL_STATUS"))
                        lstviewRentalItems.Items(itemIndex).SubItems.Add(myDS.Tables(0).Rows(i)("ITEM_ID"))
                    End If

                Next
            Else

                ' Adds a placeholder row with image 1 only when the rental has no other active
                ' items.
                lstviewRentalItems.Items.Clear()
                lstviewRentalItems.Items.Add(" ")
                lstviewRentalItems.Items(0).ImageIndex = 1
                lstviewRentalItems.Items(0).SubItems.Add("No Rentals Found!")

            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rentals", Me.Name.ToString)
        End Try

    End Sub

    Private Sub Swop()

        WaitCursor()

        Try

            ' Without a selection there is no ITEM_ID to read, so the method stops here.
            If Me.lstviewRentalItems.SelectedItems.Count = 0 Then
                BallonError("Video Junky: Reservations", "Please select an item", lstviewRentalItems)
                Return
            End If

            Dim IfBooked As Boolean
            Dim reply As DialogResult


            ' The selected row's ITEM_ID and the original date decide whether the target item is
            ' already reserved for that day.
            If IsBooked(CType(lstviewRentalItems.SelectedItems(0).SubItems(4).Text, Long), _
                        CType(OrigReserveDate, String), _
                        lstviewRentalItems.SelectedItems(0).SubItems(1).Text) Then


                reply = MessageBox.Show("This Item is already reserved for the " & CStr(OrigReserveDate) & "." & vbCrLf & _
                                        " Would you like to swop these tag numbers?", "Video Junky: Reservations", _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                ' Answering No leaves the database untouched.
                If reply = DialogResult.Yes Then
                    IfBooked = True
                Else
                    Return
                End If

            Else
                IfBooked = False
            End If

            Dim trsDbTransx As OleDb.OleDbTransaction   'Declare the object to hold the transaction
            ' Both updates share this transaction, so a swap is either applied to both
            ' reservations or to neither.
            trsDbTransx = VJDBConn.BeginTransaction     'Begin the transaction

            Try

                Dim intAffRecs As Int16

                'Swop the existing tag
                With Me.OleDbDA_Swop.UpdateCommand
                    .Connection = VJDBConn
                    .Transaction = trsDbTransx
                    ' When swapping, the moved reservation takes the other reservation's TAGGED
                    ' flag; a plain move always resets TAGGED to FALSE. The Boolean and the user
                    ' name are written into the SQL text, with single quotes in the name doubled.
                    If IfBooked Then
                        'swop the original with the swop info
                        .CommandText = "UPDATE VJ_RESERVATIONS SET ITEM_ID = ?, LAST_UPD_DTE = ?, TAGGED = " & _
                                        SwopTagged & ", LAST_UPD_PSN = '" & Replace(CurrUser, "'", "''") & "' WHERE (CUST_REF = ?) AND (ITEM_ID = ?) AND (RESERVE_DTE = ?)"
                    Else
                        .CommandText = "UPDATE VJ_RESERVATIONS SET ITEM_ID = ?, LAST_UPD_DTE = ?, TAGGED = FALSE, LAST_UPD_PSN = '" & Replace(CurrUser, "'", "''") & "' WHERE (CUST_REF = ?) AND (ITEM_ID = ?) AND (RESERVE_DTE = ?)"
                    End If

                    'New Tag Number
                    .Parameters(0).Value = lstviewRentalItems.SelectedItems(0).SubItems(4).Text
                    'Last update date
                    .Parameters(1).OleDbType = OleDb.OleDbType.VarWChar
                    ' The update date is stored as text in dd/MM/yyyy HH:mm form, e.g. 05/03/2024
                    ' 14:30.
                    .Parameters(1).Value = Format(Now, "dd/MM/yyyy HH:mm")

                    'Original item info
                    .Parameters(2).Value = OrigCustRef
                    .Parameters(3).Value = OrigItemID
                    .Parameters(4).OleDbType = OleDb.OleDbType.VarWChar
                    ' The reservation date is sent as text, in the same way IsBooked sends it.
                    .Parameters(4).Value = OrigReserveDate

                    intAffRecs = .ExecuteNonQuery   'Execute the transaction
                    ' If no row matches, the exception sends control to the rollback below.
                    If intAffRecs = 0 Then Throw New Exception("The reservation to move was not found.")

                End With

                If IfBooked Then

                    Dim inscommand As OleDb.OleDbCommand

                    ' Reuses the same command object and its positional parameters; only
                    ' CommandText and the values are replaced.
                    inscommand = OleDbDA_Swop.UpdateCommand
                    inscommand.Connection = VJDBConn
                    inscommand.Transaction = trsDbTransx

                    ' Moves the other reservation onto the original item and gives it the original
                    ' TAGGED flag, which completes the exchange.
                    inscommand.CommandText = "UPDATE VJ_RESERVATIONS SET ITEM_ID = ?, LAST_UPD_DTE = ?, TAGGED = " & _
                                            OrigTagged & ", LAST_UPD_PSN = '" & Replace(CurrUser, "'", "''") & "' WHERE (CUST_REF = ?) AND (ITEM_ID = ?) AND (RESERVE_DTE = ?)"


                    inscommand.Parameters(0).Value = OrigItemID
                    inscommand.Parameters(1).OleDbType = OleDb.OleDbType.VarWChar
                    inscommand.Parameters(1).Value = Format(Now, "dd/MM/yyyy HH:mm")
                    inscommand.Parameters(2).Value = SwopCustRef
                    inscommand.Parameters(3).Value = SwopItemID
                    inscommand.Parameters(4).OleDbType = OleDb.OleDbType.VarWChar
                    inscommand.Parameters(4).Value = SwopReserveDate

                    intAffRecs += inscommand.ExecuteNonQuery
                    ' The row counts are added together: 1 from the first update plus 0 from this
                    ' one gives 1, which is below 2, so the whole swap is rolled back.
                    If intAffRecs < 2 Then Throw New Exception("The reserved item to swop was not found.")

                    inscommand = Nothing
                End If

                ' The form closes only after a successful commit, so on failure the user can try
                ' again.
                trsDbTransx.Commit()

                MessageBox.Show("The tags have been swopped.", "Video Junky - Reservations", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()

            Catch ex As Exception
                ' Undoes any update already made in this transaction before reporting the error.
                trsDbTransx.Rollback()

                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving Contract Payment", Me.Name.ToString)


            End Try

        Catch ex As Exception
            ' Catches failures that happen before the transaction starts, such as the booking
            ' lookup or reading a non-numeric ITEM_ID.
            AppErrors(ex.Message, ex.Source.ToString, "Swoping Reserved Tag Number", Me.Name.ToString)


        End Try


    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Wired to cmdSwop's Click, not to a save button.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSwop.Click
        Swop()
    End Sub
End Class
