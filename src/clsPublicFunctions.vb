''' <summary>
''' Looks up customers whose date of birth falls on today's day and month, fills a birthday list
''' form with one row per customer and shows it inside the main window, or tells the user there are
''' none. Any failure is passed to AppErrors instead of being thrown to the caller.
''' </summary>
Public Class clsPublicFunctions
    Public Sub GetCustomerWithBdayToday()
        Try

            ' Matching on day and month while ignoring the year picks up every birthday today,
            ' whatever the birth year. Rows with a null date are excluded, and ordering by the
            ' full date lists the oldest customers first.
            Dim BdayToday As String = "SELECT VJ_CUSTOMERS.CUST_REF, " & _
           "VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, " & _
           "VJ_CUSTOMERS.CUST_DOB, Day([CUST_DOB]) AS [Day], " & _
           "Month([Cust_DOB]) AS [Month], Year([CUST_DOB]) AS [Year], " & _
           "VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_HOME_TEL, " & _
           "VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_EMAIL " & _
           "FROM VJ_CUSTOMERS  WHERE (((VJ_CUSTOMERS.CUST_DOB) Is Not Null) AND " & _
           "((Day([CUST_DOB]))=Day(Now())) AND ((Month([Cust_DOB]))=Month(Now())))  " & _
           "ORDER BY VJ_CUSTOMERS.CUST_DOB"

            Dim DAdptr As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(BdayToday, VJDBConn)
            Dim DSet As DataSet = New DataSet

            DAdptr.Fill(DSet)

            If DSet.Tables(0).Rows.Count > 0 Then

                Dim frmCustBirthDay As New frmCustomer_BirthDays
                With frmCustBirthDay

                    For Cust As Integer = 0 To DSet.Tables(0).Rows.Count - 1
                        ' The form is newly created, so item index Cust matches row index Cust,
                        ' which the Items(Cust) lookups below rely on.
                        .lstviewCustomers.Items.Add(DSet.Tables(0).Rows(Cust)("CUST_REF"))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_NAME")))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_SURNAME")))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(Format(DSet.Tables(0).Rows(Cust)("CUST_DOB"), "dd/MM/yyyy")))
                        ' DateDiff by year just subtracts calendar years, which equals the age
                        ' reached today only because the query kept birthdays falling today. The
                        ' date cannot be null here, so NullHelper is not applied.
                        .lstviewCustomers.Items(Cust).SubItems.Add(DateDiff(DateInterval.Year, DSet.Tables(0).Rows(Cust)("CUST_DOB"), Now))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_ADDRESS")))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_HOME_TEL")))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_CELL_TEL")))
                        .lstviewCustomers.Items(Cust).SubItems.Add(NullHelper(DSet.Tables(0).Rows(Cust)("CUST_EMAIL")))
                    Next

                    .MdiParent = MainForm
                    .Show()

                End With
            Else
                MessageBox.Show("There are no birthdays today.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            AppErrors(ex.Message.ToString, ex.Source.ToString, "Loading Customers whos birthday is today", "clsPBFunctions")
        End Try
    End Sub
End Class
