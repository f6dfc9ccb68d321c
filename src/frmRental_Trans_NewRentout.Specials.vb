' Prices the lines of a new rental transaction against the day's promotions and handles the form's
' button, menu, date and tender events. Each row in lstviewRentals holds its daily price in
' sub-item 3, rental days in 4, line total in 5, return-date text in 6, category in 8 and a base
' price in 9. ApplySpecials reads the category to find eligible lines and clears it once a
' promotion has used them. LineNo holds the row the return date applies to, with -1 meaning none,
' and changing the return date updates that row before running ApplySpecials and then CalcTotals.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Partial Public Class frmRental_Trans_NewRentout
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads each promotion flagged for today's weekday and runs each row through a Select on
    ''' PROMO_NAME, letting the user accept or decline each offer. Rows are handled in the order the
    ''' query returns them. An accepted promotion blanks the category sub-item of the lines it used,
    ''' so those lines cannot qualify for a later row in the same pass or in a later call. Each
    ''' branch first checks APPLY_TO against the Contract radio button: ALL, Contract Customers or
    ''' Non-Contract Customers. Promotion names not listed fall through and change nothing.
    ''' </summary>
    Private Sub ApplySpecials()
        Dim Day As String
        Dim ItemCount As Integer
        Dim i, NoOfItems, RentalDays As Integer
        Dim NoItemCount As Integer
        Dim MyData As OleDbDataAdapter
        Dim myDs As DataSet
        Dim strSQL As String

        Try
            ' Weekday with vbMonday numbers Monday as 1 through Sunday as 7, and each value is
            ' mapped to the promotions table's day column name. For example, Thursday gives THUR,
            ' so the query selects rows whose THUR flag is true.
            Select Case Microsoft.VisualBasic.Weekday(DateAndTime.Now, vbMonday)
                Case 1
                    Day = "MON"
                Case 2
                    Day = "TUE"
                Case 3
                    Day = "WED"
                Case 4
                    Day = "THUR"
                Case 5
                    Day = "FRI"
                Case 6
                    Day = "SAT"
                Case 7
                    Day = "SUN"
            End Select
            ' The day name is spliced into the SQL as a column name, so it must match one of the
            ' seven day columns; the Select above covers all seven weekday values.
            strSQL = "SELECT * FROM VJ_RENTAL_PROMOTIONS WHERE " & Day & " = TRUE"
            MyData = New OleDbDataAdapter(strSQL, VJDBConn)
            myDs = New DataSet
            MyData.Fill(myDs)
            ' With no promotions for today, nothing is changed and the prices in the list stay as
            ' they are.
            If myDs.Tables(0).Rows.Count > 0 Then
                For i = 0 To myDs.Tables(0).Rows.Count - 1
                    Select Case myDs.Tables(0).Rows(i).Item("PROMO_NAME")
                        Case "RENTAL PROMOTIONS"
                            'Checking if the promotion is to be applied on Contract or Non-Contract Customers
                            If myDs.Tables(0).Rows(i).Item("APPLY_TO") = "ALL" Or (rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Contract Customers") Or (Not rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Non-Contract Customers") Then

                                'Assigning the parameters for the Rental Promotion
                                RentalDays = myDs.Tables(0).Rows(i).Item("RENTAl_DAYS")
                                NoOfItems = myDs.Tables(0).Rows(i).Item("NO_OF_ITEMS")
                                Dim Category1 As Integer = myDs.Tables(0).Rows(i).Item("CATEGORY_1")
                                Dim totalprice As Double = myDs.Tables(0).Rows(i).Item("TOTAL_PRICE")
                                ' ItemCount counts Category1 lines that still carry a category;
                                ' lines already used by a promotion have an empty category and are
                                ' skipped.
                                ItemCount = 0

                                ' Every matching line must also have exactly RentalDays in
                                ' sub-item 4. The first one that differs abandons this promotion
                                ' row by jumping to SendToNext, which moves on to the next row.
                                For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                    'Checking if there is valid items
                                    If Not lstviewRentals.Items(NoItemCount).SubItems(8).Text = "" Then
                                        'Checking if the Category of the item the item is the one to be applied on
                                        If CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category1 Then
                                            ItemCount = ItemCount + 1

                                            'Checking the Return Date of the items
                                            If CDbl(lstviewRentals.Items(NoItemCount).SubItems(4).Text) = RentalDays Then
                                            Else
                                                GoTo SendToNext
                                            End If
                                        End If

                                    End If

                                Next
                                'Checking if the number of rentals meets the promotion
                                If ItemCount = NoOfItems Then
                                    ' The count must equal NO_OF_ITEMS exactly: with NO_OF_ITEMS
                                    ' 3, neither four lines of the category nor two qualify.
                                    If MessageBox.Show("Promotion: Rent " & NoOfItems & " from category " & Category1 & " for " & RentalDays & " day(s) at a total price of " & FormatCurrency(totalprice, 2) & "." & vbCrLf & vbCrLf & "The Customer is renting " & NoOfItems & " from category " & Category1 & "." & vbCrLf & "A rental promotion has been configured for today." & vbCrLf & vbCrLf & "Would you like to apply this special?", "Video Junky: Promotions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                        ' The bundle total is spread over the unused lines of the
                                        ' matching category only, then divided by the rental days
                                        ' to give a daily price. For example, 30.00 over 3 lines
                                        ' for 2 days gives 5.00 per line per day.
                                        For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                            ' The empty-string test comes first with AndAlso, so
                                            ' CDbl never sees a blank category.
                                            If lstviewRentals.Items(NoItemCount).SubItems(8).Text <> "" AndAlso CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category1 Then
                                                'Distributing the price
                                                lstviewRentals.Items(NoItemCount).SubItems(3).Text = FormatCurrency(System.Math.Round(totalprice / NoOfItems / RentalDays, 2), 2)
                                                ' Copying the promotional price into sub-item 9
                                                ' makes it the base that a later CUSTOMER TYPE
                                                ' discount starts from, and blanking sub-item 8
                                                ' stops the line counting toward another promotion.
                                                lstviewRentals.Items(NoItemCount).SubItems(9).Text = lstviewRentals.Items(NoItemCount).SubItems(3).Text
                                                lstviewRentals.Items(NoItemCount).SubItems(8).Text = ""
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Case "CROSS CATEGORY"
                            ' Rent NO_OF_ITEMS lines from CATEGORY_1 and get one line of
                            ' CATEGORY_2 free.
                            If myDs.Tables(0).Rows(i).Item("APPLY_TO") = "ALL" Or (rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Contract Customers") Or (Not rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Non-Contract Customers") Then
                                Dim ListIndex As Integer
                                Dim Category1, Category2 As Integer
                                Dim Category1Count, Category2Count As Integer
                                Dim TotalRentals As Integer

                                'Assigning the parameters for the CROSS CATEGORY Promotion
                                NoOfItems = myDs.Tables(0).Rows(i).Item("NO_OF_ITEMS")
                                Category1 = myDs.Tables(0).Rows(i).Item("CATEGORY_1")
                                Category2 = myDs.Tables(0).Rows(i).Item("CATEGORY_2")
                                Category1Count = 0
                                Category2Count = 0
                                TotalRentals = 0

                                ' Counts unused lines per category, while TotalRentals counts
                                ' every unused line of any category. When both categories are the
                                ' same the ElseIf never fires, so each such line lands in
                                ' Category1Count.
                                For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                    'Checking if there is valid items
                                    If Not lstviewRentals.Items(NoItemCount).SubItems(8).Text = "" Then
                                        If CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category1 Then
                                            Category1Count = Category1Count + 1
                                        ElseIf CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category2 Then
                                            Category2Count = Category2Count + 1
                                        End If
                                        TotalRentals = TotalRentals + 1
                                    End If
                                Next

                                ' With distinct categories the customer needs at least NO_OF_ITEMS
                                ' category-1 lines and two unused lines overall; with equal
                                ' categories one extra line is required, since the free line comes
                                ' from the same group. Example: NO_OF_ITEMS 2, categories 3 and 5,
                                ' lines in 3, 3 and 5 give Category1Count 2 and TotalRentals 3, so
                                ' it qualifies. Category2Count plays no part in this test; whether
                                ' a category-2 line exists is settled by the scan below.
                                If (Category1Count >= NoOfItems And TotalRentals >= 2 And Not Category1 = Category2) Or (Category1 = Category2 And Category1Count >= NoOfItems + 1 And TotalRentals >= 2) Then
                                    ' Only the first unused category-2 line is offered. The Exit
                                    ' For after the prompt ends the scan whether the user says Yes
                                    ' or No, so this promotion row prompts at most once per call.
                                    For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                        'Doing the Cross Category
                                        If Not lstviewRentals.Items(NoItemCount).SubItems(8).Text = "" Then
                                            If CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category2 Then
                                                If MessageBox.Show("Promotion: Rent " & NoOfItems & " from category " & Category1 & " and get 1 free from category " & Category2 & "." & vbCrLf & vbCrLf & "The Customer is renting an Item from Category " & Category1 & "." & vbCrLf & "A cross rental promotion has been configured for today." & vbCrLf & vbCrLf & "Would you like to apply this special?", "Video Junky: Promotions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                                    ' The free line gets a zero daily price, and copying
                                                    ' it to sub-item 9 keeps any later percentage
                                                    ' discount at zero too.
                                                    lstviewRentals.Items(NoItemCount).SubItems(3).Text = FormatCurrency(0, 2)
                                                    lstviewRentals.Items(NoItemCount).SubItems(9).Text = lstviewRentals.Items(NoItemCount).SubItems(3).Text
                                                    ' On acceptance, every unused line of either
                                                    ' category is marked used, not only the ones that
                                                    ' qualified, so none of them can trigger another
                                                    ' promotion.
                                                    For ListIndex = 0 To lstviewRentals.Items.Count - 1
                                                        If Not lstviewRentals.Items(ListIndex).SubItems(8).Text = "" Then
                                                            If CDbl(lstviewRentals.Items(ListIndex).SubItems(8).Text) = Category1 Or CDbl(lstviewRentals.Items(ListIndex).SubItems(8).Text) = Category2 Then
                                                                lstviewRentals.Items(ListIndex).SubItems(8).Text = ""
                                                            End If
                                                        End If
                                                    Next
                                                End If
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            End If
                        Case "HALF PRICE"
                            ' Same qualifying rules and single prompt as CROSS CATEGORY, but the
                            ' chosen category-2 line is charged half its current daily price
                            ' instead of nothing.
                            If myDs.Tables(0).Rows(i).Item("APPLY_TO") = "ALL" Or (rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Contract Customers") Or (Not rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Non-Contract Customers") Then
                                Dim ListIndex As Integer
                                Dim Category1, Category2 As Integer
                                Dim Category1Count, Category2Count As Integer
                                Dim TotalRentals As Integer

                                'Assigning the parameters for the HALF PRICE Promotion
                                NoOfItems = myDs.Tables(0).Rows(i).Item("NO_OF_ITEMS")
                                Category1 = myDs.Tables(0).Rows(i).Item("CATEGORY_1")
                                Category2 = myDs.Tables(0).Rows(i).Item("CATEGORY_2")
                                Category1Count = 0
                                Category2Count = 0
                                TotalRentals = 0
                                For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                    'Checking if there is valid items
                                    If Not lstviewRentals.Items(NoItemCount).SubItems(8).Text = "" Then
                                        If CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category1 Then
                                            Category1Count = Category1Count + 1
                                        ElseIf CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category2 Then
                                            Category2Count = Category2Count + 1
                                        End If
                                        TotalRentals = TotalRentals + 1
                                    End If
                                Next
                                If (Category1Count >= NoOfItems And TotalRentals >= 2 And Not Category1 = Category2) Or (Category1 = Category2 And Category1Count >= NoOfItems + 1 And TotalRentals >= 2) Then
                                    For NoItemCount = 0 To lstviewRentals.Items.Count - 1
                                        'Doing the Cross Category
                                        If Not lstviewRentals.Items(NoItemCount).SubItems(8).Text = "" Then
                                            If CDbl(lstviewRentals.Items(NoItemCount).SubItems(8).Text) = Category2 Then
                                                If MessageBox.Show("Promotion: Rent " & NoOfItems & " from category " & Category1 & " and get 1 at half price from category " & Category2 & "." & vbCrLf & vbCrLf & "The Customer is renting an Item from Category " & Category1 & "." & vbCrLf & "A cross rental promotion has been configured for today." & vbCrLf & vbCrLf & "Would you like to apply this special?", "Video Junky: Promotions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                                    ' The current price text is parsed back with CDbl
                                                    ' and halved, e.g. 12.00 becomes 6.00, and the
                                                    ' result also becomes the line's base price in
                                                    ' sub-item 9.
                                                    lstviewRentals.Items(NoItemCount).SubItems(3).Text = FormatCurrency(CDbl(lstviewRentals.Items(NoItemCount).SubItems(3).Text) / 2, 2)
                                                    lstviewRentals.Items(NoItemCount).SubItems(9).Text = lstviewRentals.Items(NoItemCount).SubItems(3).Text
                                                    For ListIndex = 0 To lstviewRentals.Items.Count - 1
                                                        If Not lstviewRentals.Items(ListIndex).SubItems(8).Text = "" Then
                                                            If CDbl(lstviewRentals.Items(ListIndex).SubItems(8).Text) = Category1 Or CDbl(lstviewRentals.Items(ListIndex).SubItems(8).Text) = Category2 Then
                                                                lstviewRentals.Items(ListIndex).SubItems(8).Text = ""
                                                            End If
                                                        End If
                                                    Next
                                                End If
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            End If
                        Case "CUSTOMER TYPE"

                            ' Offers a percentage discount on every line when the row's CustType
                            ' matches the customer type label, compared case-insensitively.
                            If myDs.Tables(0).Rows(i).Item("APPLY_TO") = "ALL" Or (rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Contract Customers") Or (Not rdoContract.Checked And myDs.Tables(0).Rows(i).Item("APPLY_TO") = "Non-Contract Customers") Then
                                If UCase(myDs.Tables(0).Rows(i).Item("CustType")) = UCase((lblCustType.Text)) Then

                                    ' This branch only runs while ApplyDiscount is already True.
                                    ' Declining the prompt, or a zero discount, sets it to False,
                                    ' so this promotion is not offered again until ApplyDiscount
                                    ' is set back.
                                    If ApplyDiscount = True Then

                                        Dim DisPercentage As Integer
                                        DisPercentage = myDs.Tables(0).Rows(i).Item("Discount")
                                        If DisPercentage > 0 Then
                                            ' If the discount labels are already showing, the user
                                            ' is not asked again and the discount is reapplied
                                            ' straight away using the percentage already in
                                            ' lblDisc.
                                            If lblDiscount.Visible = False Then
                                                Dim result As Integer
                                                result = MessageBox.Show(DisPercentage & "% discount is setup for all " & lblCustType.Text & "(s)." & vbCrLf & "Would you like to apply this special?", "Video Junky: New Rental Transaction", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                If result = DialogResult.Yes Then
                                                    ApplyDiscount = True
                                                    lblDisc.Text = DisPercentage
                                                    lblDisc.Visible = True
                                                    lblDiscount.Visible = True
                                                    lblPercent.Visible = True
                                                Else
                                                    ApplyDiscount = False
                                                    lblDisc.Text = DisPercentage
                                                    lblDisc.Visible = False
                                                    lblDiscount.Visible = False
                                                    lblPercent.Visible = False
                                                    ' Declining hides the discount labels and skips to
                                                    ' the next promotion row without changing any
                                                    ' prices.
                                                    GoTo SendToNext
                                                End If
                                            End If
                                        Else
                                            ' A zero or negative Discount value is handled the
                                            ' same way as declining.
                                            ApplyDiscount = False
                                            lblDisc.Text = DisPercentage
                                            lblDisc.Visible = False
                                            lblDiscount.Visible = False
                                            lblPercent.Visible = False
                                            GoTo SendToNext
                                        End If

                                        'Applying the discount
                                        Dim price As Double

                                        ' Each line is discounted from its base price in sub-item
                                        ' 9 rather than the shown price, so repeated calls do not
                                        ' compound: a base of 20.00 at 10% gives 18.00 every time.
                                        ' Lines are not filtered by category, so promotional lines
                                        ' are discounted as well.
                                        For k As Integer = 0 To lstviewRentals.Items.Count - 1
                                            price = CDbl(lstviewRentals.Items(k).SubItems(9).Text)
                                            lstviewRentals.Items(k).SubItems(3).Text = FormatCurrency(price - (price * CInt(lblDisc.Text) / 100), 2)
                                        Next


                                    End If

                                End If
                            End If
                    End Select
' Target for every promotion abandoned part-way; execution continues with the next promotion row.
SendToNext:
                Next
            End If
        Catch ex As Exception
            ' Any failure, such as a category or price sub-item that CDbl cannot parse or a null
            ' column value, is reported here, and the remaining promotion rows are not processed.
            AppErrors(ex.Message, ex.Source.ToString, "Applying Specials", Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills lstviewAuth_Renters with the authorised renters for CustRef: one row each with the
    ''' name, cell number and AUTH_PERNTL_CONTROL value, plus a matching photo in imgList_Customers.
    ''' Item i uses image index i, which holds because both lists are cleared and then filled in the
    ''' same order. When the query returns no rows, both lists are left as they were.
    ''' </summary>
    Friend Sub LoadRentersList()
        WaitCursor()
        Dim tAuthFName, tAuthSName, tAuthCell, tPhotoLoc, strCps_Path, tCustType As String
        Dim tmpImg As Drawing.Bitmap

        Dim vjDataSet As DataSet
        Dim myDataAdapter As OleDbDataAdapter
        Dim i As Integer
        Try

            ' The setting keyed "1" is used as a prefix for each stored photo path.
            strCps_Path = GetConSet("1")
            myDataAdapter = New OleDbDataAdapter("Select * From VJ_AUTH_RENTERS Where (CUST_REF = " & CustRef & ")", VJDBConn)
            vjDataSet = New DataSet

            myDataAdapter.SelectCommand.Connection = VJDBConn
            myDataAdapter.Fill(vjDataSet)
            If vjDataSet.Tables(0).Rows.Count > 0 Then
                Me.lstviewAuth_Renters.Items.Clear()
                Me.imgList_Customers.Images.Clear()

                For i = 0 To (vjDataSet.Tables(0).Rows.Count) - 1
                    ' NullHelper is applied to every column so that database nulls can be joined
                    ' and tested as strings.
                    tAuthFName = NullHelper(vjDataSet.Tables(0).Rows(i).Item("AUTH_NAME"))
                    tAuthSName = NullHelper(vjDataSet.Tables(0).Rows(i).Item("AUTH_SURNAME"))
                    tPhotoLoc = NullHelper(vjDataSet.Tables(0).Rows(i).Item("AUTH_PHOTO"))
                    tAuthCell = NullHelper(vjDataSet.Tables(0).Rows(i).Item("AUTH_CELL"))
                    tCustType = NullHelper(vjDataSet.Tables(0).Rows(i).Item("AUTH_PERNTL_CONTROL"))
                    ' A missing photo file falls back to the single image path from the setting
                    ' keyed "13". Either way the file is read into a MemoryStream first, so the
                    ' Bitmap is built from bytes in memory rather than from the file itself.
                    If Not File.Exists(strCps_Path & tPhotoLoc) Then
                        tPhotoLoc = GetConSet("13")
                        tmpImg = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(tPhotoLoc)))
                    Else
                        tmpImg = Image.FromStream(New MemoryStream(File.ReadAllBytes(strCps_Path & tPhotoLoc)))
                    End If
                    Me.imgList_Customers.Images.Add(tmpImg)
                    Me.lstviewAuth_Renters.Items.Add(tAuthFName & " " & tAuthSName)
                    Me.lstviewAuth_Renters.Items(i).ImageIndex = i
                    Me.lstviewAuth_Renters.Items(i).SubItems.Add(tAuthCell)
                    Me.lstviewAuth_Renters.Items(i).SubItems.Add(tCustType)
                Next i
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Authorized Renters", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Closeform()
    End Sub

    Private Sub cmdAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddItem.Click
        ' Calling Focus moves the focus to the tag box and returns whether that worked. On success
        ' the item is looked up by tag through cmdFindnAdd_Click; otherwise CmdAddItems runs.
        If Me.tbxTagNo.Focus = True Then
            cmdFindnAdd_Click()
        Else
            CmdAddItems()
        End If
    End Sub
    Private Sub cmdAddItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddItem2.Click
        CmdAddItems()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub mnuAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddItem.Click
        CmdAddItems()
    End Sub
    Private Sub mnuRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        If lstviewRentals.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed. LineNo is reset to -1 because later row
            ' indexes shift, and the return-date handler writes to row LineNo only when it is 0 or
            ' more.
            lstviewRentals.SelectedItems(0).Remove()
            LineNo = -1
            CalcTotals()
        End If
    End Sub
    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        WaitCursor()
        Try
            Dim frmFindCust As New frmFindCustomer
            ' This form is closed before the customer search form opens; TransType tells the
            ' search form it is starting a new rental, and it is hosted in MainForm.
            Me.Close()
            frmFindCust.TransType = "NewRental_Trans"
            frmFindCust.MdiParent = MainForm
            frmFindCust.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtpReturnDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpReturnDate.ValueChanged
        Try
            Dim CurDate As Date
            ' Turning the long-date string back into a Date drops the time of day, so DateDiff
            ' counts whole calendar days: a return date two days after today gives 2.
            CurDate = FormatDateTime(Now, DateFormat.LongDate)
            lblRentalDays.Text = DateDiff(DateInterval.Day, CurDate, dtpReturnDate.Value)
            ' When a line is selected, its rental days, return-date text and line total are
            ' updated. The total is days times the daily price, e.g. 3 days at 5.00 gives 15.00.
            If LineNo >= 0 Then
                lstviewRentals.Items(LineNo).SubItems(4).Text = lblRentalDays.Text
                lstviewRentals.Items(LineNo).SubItems(6).Text = Format(dtpReturnDate.Value, "dd MMMM yyyy")
                lstviewRentals.Items(LineNo).SubItems(5).Text = FormatCurrency(CInt(lblRentalDays.Text) * CDbl(lstviewRentals.Items(LineNo).SubItems(3).Text), 2)
            End If
            ' Specials run after the line is updated because the RENTAL PROMOTIONS check compares
            ' each line's rental days. Totals are recalculated last so they include any
            ' promotional prices.
            ApplySpecials()
            CalcTotals()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing the Return Date", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxTender_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.TextChanged
        ' Change is only recalculated while the tender text is numeric; otherwise the previous
        ' change value stays. Tendering 100 against a total of 85.50 shows 14.50.
        If IsNumeric(tbxTender.Text) Then
            tbxChange.Text = FormatCurrency((CDbl(tbxTender.Text) - CDbl(lblTotal.Text)), 2)
        End If
    End Sub

End Class
