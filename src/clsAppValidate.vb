' Checks and records the program's licence using a password-protected Jet database of product keys
' plus a config file in the startup folder. Between calls the database file keeps a different
' extension: each public method renames it to .mdb with DecodeFile, opens an OleDb connection,
' queries or updates the ProdKey table, closes the connection and renames the file back with
' EncodeFile. The config values ProductKey, Registered and LicenceType mirror the ProdKey row
' flagged Current. checkProdValidity restores them from the database when they are empty, then
' judges DEMO and MONTHLY keys by the days they have left. AuthenticateProductCode accepts a newly
' entered key, makes it the single Current row and writes it to the config, while
' IsEvaluationPeriodOver only asks whether one fixed key is still unused.
Imports System.IO
Imports System.Data.OleDb

Public Class clsAppValidate

    ''' <summary>
    ''' Renames the stored .vjs file to .mdb so that Jet can open it. Any failure, such as the file
    ''' already having the .mdb name, is swallowed, so callers carry on and only meet the problem
    ''' when the connection opens.
    ''' </summary>
    Private Sub DecodeFile()
        Try
            Dim SourcePath, DestinationPath As String
            SourcePath = "C:\Program Files\Common Files\JS Script\1055\vj06pk001.vjs"
            DestinationPath = "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb"
            Rename(SourcePath, DestinationPath)
        Catch ex As Exception
        End Try
    End Sub

 
''' <summary>
''' Reverse of DecodeFile. Callers run it after their Finally block has closed the connection.
''' Errors are swallowed here too, for example when no .mdb file exists.
''' </summary>
Private Sub EncodeFile()
    Try
        Dim SourcePath, DestinationPath As String
        SourcePath = "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb"
        DestinationPath = "C:\Program Files\Common Files\JS Script\1055\vj06pk001.vjs"
        Rename(SourcePath, DestinationPath)
    Catch ex As Exception
    End Try
End Sub


    ''' <summary>
    ''' Returns True only when a row for the key has STATUS PERMANENT. It opens its own connection
    ''' instead of using the caller's, and calls DecodeFile itself when only the .vjs file exists.
    ''' If neither file exists it shows an install error, and the Open that follows fails into the
    ''' Catch, which shows a second message and returns the default False.
    ''' </summary>
    Private Function IsKeyPermenant(ByVal ProductKey As String) As Boolean
        Dim MyConn As New OleDbConnection
        Try
            If Not (System.IO.File.Exists("C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb")) Then
                If Not (System.IO.File.Exists("C:\Program Files\Common Files\JS Script\1055\vj06pk001.vjs")) Then
                    MessageBox.Show("Thank you for installing video junky but this installation is invalid." & vbNewLine & "Please re-install video junky. If your next installation continues to show this message then contact the manufacturer for support.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    DecodeFile()
                End If
            End If

            MyConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            MyConn.Open()
            ' The empty-key check comes after Open, but the Finally block still closes the
            ' connection on this early return.
            If ProductKey = "" Then Return False

            Dim SQLSTR As String
            ' The key goes in as a positional ? parameter, and OleDb binds such parameters by
            ' order, so the name @Key is only a label.
            SQLSTR = "SELECT * FROM ProdKey WHERE (" & "[Key]" & " = ?) And (" & "STATUS" _
            & " = '" & "PERMANENT" & "')"
            Dim myOleDbDataAdapter As New OleDbDataAdapter(SQLSTR, MyConn)
            myOleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@Key", ProductKey)
            Dim ds As New DataSet()


            myOleDbDataAdapter.Fill(ds)

            ' Any matching row counts, so duplicate rows for the same key still give True.
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
            
        Catch ex As Exception
            MessageBox.Show("A problem was detected while checking your product key.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MyConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills the config from the database when the config holds no product key. It copies the Key
    ''' and Status of the first row that is flagged Current and not USED, and sets Registered to
    ''' True. It works on the caller's already open connection, and an error shows a message without
    ''' stopping the caller.
    ''' </summary>
    Private Sub RunProductKeyChecks(ByRef MyConn As OleDbConnection)
        Try
            Dim CurrentKeys As New clsConfigSettingClass
            Dim CurrentProdKey As String
            CurrentKeys.DocumentName = Application.StartupPath & "\Video_Junky.config"
            CurrentProdKey = CurrentKeys.MyGet("ProductKey")
            If IsNothing(CurrentProdKey) Or CurrentProdKey = "" Then

                Dim SQLSTR As String = "SELECT Prodkey.ExpiryDate, Prodkey.Status, Prodkey.Key FROM ProdKey WHERE ([current] = True) AND (Status <> 'USED')"
                Dim myOleDbDataAdapter As New OleDbDataAdapter(SQLSTR, MyConn)
                Dim ds As New DataSet()


                myOleDbDataAdapter.Fill(ds)

                ' With no current row the config is left as it was.
                If ds.Tables(0).Rows.Count > 0 Then

                    ' If several rows were flagged Current, the first one returned would win;
                    ' AuthenticateProductCode keeps a single Current row through
                    ' RemoveAllCurrentKeys.
                    CurrentKeys.MyPut("ProductKey", CStr(ds.Tables(0).Rows(0).Item("Key")))
                    CurrentKeys.MyPut("Registered", "True")
                    CurrentKeys.MyPut("LicenceType", CStr(ds.Tables(0).Rows(0).Item("Status")))

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("An error occured while performing product key checks...", "Video Junky Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Main licence check. It returns True for a registered permanent key, or for a DEMO or MONTHLY
    ''' key that still has days left. An expired key is marked USED, its config entries are cleared
    ''' and a dialog is shown. The result stays at the Function default of False when there is no
    ''' key, no row for it, another licence type, or an error.
    ''' </summary>
    Public Function checkProdValidity() As Boolean
        DecodeFile()
        Dim CurrentProdKey, LicType As String
        Dim MyConn As New OleDbConnection
        MyConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            MyConn.Open()

            'Check first whether we have a product key associsted with this 
            'product. If there is no product key affiliated with this product
            'then return false and product will not start
            Dim SQLSTR As String
            ' This must run before the config is read below, so that a key flagged Current in the
            ' database but missing from the config is picked up first.
            RunProductKeyChecks(MyConn)

            Dim CurrentKeys As New clsConfigSettingClass

            'Get all current information from our config file
            CurrentKeys.DocumentName = Application.StartupPath & "\Video_Junky.config"
            CurrentProdKey = CurrentKeys.MyGet("ProductKey")
            LicType = CurrentKeys.MyGet("LicenceType")

            ' And does not short-circuit, so IsKeyPermenant always runs here and opens a second
            ' connection while MyConn is still open. Exit Try jumps to the Finally block, which
            ' closes the connection before EncodeFile runs.
            If CBool(CurrentKeys.MyGet("Registered")) And IsKeyPermenant(CurrentProdKey) Then
                checkProdValidity = True
                Exit Try
            End If


            Dim ExpDate As Date
            Dim DaysRemaining As Integer

            ' With an empty key nothing more is checked and the result stays False.
            If CurrentProdKey <> "" Then
                Dim validDays As Integer

                SQLSTR = "SELECT * FROM ProdKey " & _
                " WHERE (" & "[Key]" & " = ?)"

                Dim myOleDbDataAdapter As New OleDbDataAdapter(SQLSTR, MyConn)
                myOleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@Key", CurrentProdKey)
                Dim ds As New DataSet()


                myOleDbDataAdapter.Fill(ds)

                If ds.Tables(0).Rows.Count > 0 Then
                    'We start checking

                    '1. We check if the current key has an expiry date
                    If NullHelper(ds.Tables(0).Rows(0).Item("ExpiryDate")) <> "" Then

                        ExpDate = CType(ds.Tables(0).Rows(0).Item("ExpiryDate"), Date)
                        ' DateDiff by day counts calendar days from today to the expiry date. For
                        ' example, an expiry date five days ahead gives 5, and an expiry date of
                        ' today gives 0.
                        DaysRemaining = CInt(DateDiff(DateInterval.Day, Today, ExpDate))
                    End If

                    ' ValidityPeriod becomes the full scale of the DEMO progress bar. A null value
                    ' fails the conversion and goes to the Catch.
                    validDays = CType(ds.Tables(0).Rows(0).Item("ValidityPeriod"), Integer)


                    '4. check the status

                    Select Case LicType
                        ' The branch is chosen by the licence type stored in the config, not by
                        ' the row's Status. When the expiry check above was skipped, DaysRemaining
                        ' is still 0, so a DEMO key takes the expired path.
                        Case "DEMO"
                            If DaysRemaining <= 0 Then
                                'We just wipe out except we return false
                                checkProdValidity = False
                                ' Marking the key USED hides it from RunProductKeyChecks and from
                                ' AuthenticateProductCode. Clearing the config means the next
                                ' start finds no key.
                                Dim updsql As String = "UPDATE Prodkey SET Status = 'USED' WHERE ([Key] = ?)"
                                Dim UpdCmd As New OleDbCommand(updsql, MyConn)
                                UpdCmd.Parameters.AddWithValue("@Key", CurrentProdKey)
                                Dim rowsAffected As Short = CShort(UpdCmd.ExecuteNonQuery())
                                CurrentKeys.MyPut("ProductKey", "")
                                CurrentKeys.MyPut("Registered", CStr(False))
                                CurrentKeys.MyPut("LicenceType", "")
                                Dim ProdValid As New frmProductValidity_Demo
                                With ProdValid
                                    .lblDaysLeft.Text = "Video Junky's evaluation period has expired! Please register this product."
                                    .pgbarDays.Maximum = validDays
                                    ' A full bar shows that the whole period is used up.
                                    .pgbarDays.Value = validDays
                                    .ShowDialog()
                                End With
                            ElseIf ExpDate > Today Then
                                checkProdValidity = True
                                Dim ProdValid As New frmProductValidity_Demo
                                With ProdValid
                                    .lblDaysLeft.Text = "You have " & CStr(DaysRemaining) & " day(s) until this product expires!"
                                    .pgbarDays.Maximum = validDays
                                    ' The bar shows the days used. For example, validDays 30 and
                                    ' DaysRemaining 12 give a value of 18 out of 30. ProgressBar
                                    ' rejects values outside 0 to Maximum, so more days remaining
                                    ' than validDays would throw into the Catch.
                                    .pgbarDays.Value = validDays - DaysRemaining
                                    .ShowDialog()
                                End With
                            End If
                        Case "MONTHLY"
                            ' MONTHLY keys read the CodeExiryDate column, spelled as it is in the
                            ' table, and recompute DaysRemaining from it. There is no null check
                            ' here, so a null value goes to the Catch.
                            Dim ExpirationDate As Date = CType(ds.Tables(0).Rows(0).Item("CodeExiryDate"), Date)

                            DaysRemaining = CInt(DateDiff(DateInterval.Day, Today, ExpirationDate))
                            If DaysRemaining <= 0 Then
                                'We just wipe out except we return false
                                checkProdValidity = False

                                Dim updsql As String = "UPDATE Prodkey SET Status = 'USED' WHERE ([Key] = ?)"

                                Dim UpdCmd As New OleDbCommand(updsql, MyConn)
                                UpdCmd.Parameters.AddWithValue("@Key", CurrentProdKey)
                                Dim rowsAffected As Short = CShort(UpdCmd.ExecuteNonQuery())
                                CurrentKeys.MyPut("ProductKey", "")
                                CurrentKeys.MyPut("Registered", CStr(False))
                                CurrentKeys.MyPut("LicenceType", "")
                                Dim ProdValid As New frmProductValidity_Demo
                                With ProdValid
                                    .lblDaysLeft.Text = "Video Junky has now expired. Please enter a new product key."
                                    ' MONTHLY keys use a fixed 10-day scale instead of
                                    ' ValidityPeriod.
                                    .pgbarDays.Maximum = 10
                                    .pgbarDays.Value = 10
                                    .ShowDialog()
                                End With
                            ElseIf ExpirationDate > Today Then
                                checkProdValidity = True
                                ' The warning appears only in the last 10 days. For example, 3
                                ' days left gives a bar value of 7 out of 10, and 1 day left takes
                                ' the singular wording below.
                                If DaysRemaining <= 10 Then
                                    Dim ProdValid As New frmProductValidity_Demo
                                    With ProdValid
                                        If DaysRemaining = 1 Then
                                            .lblDaysLeft.Text = "You have " & CStr(DaysRemaining) & " day until this product expires!"
                                        Else
                                            .lblDaysLeft.Text = "You have " & CStr(DaysRemaining) & " days until this product expires!"
                                        End If
                                        .pgbarDays.Maximum = 10
                                        .pgbarDays.Value = 10 - DaysRemaining
                                        .ShowDialog()
                                    End With
                                End If
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("A problem was detected while trying to validate your product key.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MyConn.Close()
        End Try
        ' Runs after the Finally block in every case, including after Exit Try and after errors.
        EncodeFile()
    End Function

    ''' <summary>
    ''' Clears the Current flag on every row, since the statement has no WHERE clause. Callers then
    ''' flag their own key, so exactly one row ends up current. It uses the caller's open
    ''' connection.
    ''' </summary>
    Private Sub RemoveAllCurrentKeys(ByRef Myconn As OleDbConnection)
        Dim sqlstr As String
        sqlstr = "UPDATE Prodkey SET [Current] = False "
        Dim updcmd As New OleDbCommand(sqlstr, Myconn)
        Dim rowsAffected As Short = CShort(updcmd.ExecuteNonQuery())

    End Sub

    ''' <summary>
    ''' Registers a key the user has entered, if the key has a row that is not USED. A PERMANENT key
    ''' is accepted as it is. A DEMO key gets an expiry date of today plus ValidityPeriod days. A
    ''' MONTHLY key is accepted only when its CodeExiryDate is fewer than 13 months away. Each
    ''' accepted branch clears every Current flag, flags this key and writes all three config
    ''' values. An unrecognised Status returns False with no message.
    ''' </summary>
    Public Function AuthenticateProductCode(ByVal ProdKey As String) As Boolean
        DecodeFile()
        AuthenticateProductCode = False
        Dim MyConn As New OleDbConnection
        MyConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Try
            MyConn.Open()

            Dim SQLSTR As String
            SQLSTR = "SELECT * FROM(ProdKey) " & _
                " WHERE (STATUS <> 'USED')" & _
                " AND ([Key] = ?)"

            Dim myOleDbDataAdapter As New OleDbDataAdapter(SQLSTR, MyConn)
            myOleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@Key", ProdKey)
            Dim ds As New DataSet()


            myOleDbDataAdapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("Status") = "PERMANENT" Then
                    ' Clearing must come before the update that follows; the reverse order would
                    ' also clear the flag just set.
                    RemoveAllCurrentKeys(MyConn)
                    Dim updsql As String = "UPDATE Prodkey SET [Current] = True " & _
                    " WHERE ([Key] = ?)"

                    Dim UpdCmd As New OleDbCommand(updsql, MyConn)
                    UpdCmd.Parameters.AddWithValue("@Key", ProdKey)
                    Dim rowsAffected As Short = CShort(UpdCmd.ExecuteNonQuery())
                    Dim SaveProdInfos As New clsConfigSettingClass

                    SaveProdInfos.DocumentName = Application.StartupPath & "\Video_Junky.config"
                    SaveProdInfos.MyPut("ProductKey", ProdKey)
                    SaveProdInfos.MyPut("Registered", CStr(True))
                    SaveProdInfos.MyPut("LicenceType", "PERMANENT")

                    AuthenticateProductCode = True
                    MessageBox.Show("Thank you for purchasing Video Junky. Your product will now be unlocked.", "Video Junky Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ElseIf ds.Tables(0).Rows(0).Item("Status") = "DEMO" Then
                    Dim ExpiryDate As Date
                    ' For example, a ValidityPeriod of 30 gives today plus 30 days. The
                    ' FormatDateTime and CDate round trip keeps only the date part.
                    ExpiryDate = CDate(FormatDateTime(DateAdd(DateInterval.Day, CDbl(ds.Tables(0).Rows(0).Item("ValidityPeriod")), Today), DateFormat.ShortDate))
                    RemoveAllCurrentKeys(MyConn)
                    ' The expiry date goes into the SQL text as a quoted string in the current
                    ' culture's date format, for Jet to convert. Only the key is a bound
                    ' parameter.
                    Dim updsql As String = "UPDATE Prodkey SET ExpiryDate = '" & CDate(ExpiryDate) _
                    & "', [Current] = True " & _
                    " WHERE ([Key] = ?)"

                    Dim UpdCmd As New OleDbCommand(updsql, MyConn)
                    UpdCmd.Parameters.AddWithValue("@Key", ProdKey)
                    Dim rowsAffected As Short = CShort(UpdCmd.ExecuteNonQuery())
                    Dim SaveProdInfos As New clsConfigSettingClass

                    SaveProdInfos.DocumentName = Application.StartupPath & "\Video_Junky.config"
                    SaveProdInfos.MyPut("ProductKey", ProdKey)
                    SaveProdInfos.MyPut("Registered", CStr(True))
                    SaveProdInfos.MyPut("LicenceType", "DEMO")


                    ' Unlike the other two branches, a DEMO key is accepted without a message.
                    AuthenticateProductCode = True

                ElseIf ds.Tables(0).Rows(0).Item("Status") = "MONTHLY" Then
                    Dim ExpirationDate As Date
                    Dim DaysRemaining As Integer

                    ' When this check fails, ExpirationDate keeps Date's default value, so the
                    ' month difference below is large and negative and passes the less-than-13
                    ' test.
                    If NullHelper(ds.Tables(0).Rows(0).Item("CodeExiryDate")) <> "" Then
                        ExpirationDate = CType(ds.Tables(0).Rows(0).Item("CodeExiryDate"), Date)
                    End If

                    ' DateInterval.Month counts month boundaries crossed, not days. For example,
                    ' the 31st of one month to the 1st of the next gives 1. Any result below 13 is
                    ' accepted, which includes dates already past.
                    DaysRemaining = CInt(DateDiff(DateInterval.Month, Today, ExpirationDate))

                    If DaysRemaining < 13 Then
                        RemoveAllCurrentKeys(MyConn)
                        Dim updsql As String = "UPDATE Prodkey SET " & _
                        " [Current] = True " & _
                        " WHERE ([Key] = ?)"

                        Dim UpdCmd As New OleDbCommand(updsql, MyConn)
                        UpdCmd.Parameters.AddWithValue("@Key", ProdKey)
                        Dim rowsAffected As Short = CShort(UpdCmd.ExecuteNonQuery())
                        Dim SaveProdInfos As New clsConfigSettingClass

                        SaveProdInfos.DocumentName = Application.StartupPath & "\Video_Junky.config"
                        SaveProdInfos.MyPut("ProductKey", ProdKey)
                        SaveProdInfos.MyPut("Registered", CStr(True))
                        SaveProdInfos.MyPut("LicenceType", "MONTHLY")

                        AuthenticateProductCode = True

                        ' The long date format spells out the expiry date for the user.
                        MessageBox.Show("Thank you for using Video Junky. This product key is valid until " & FormatDateTime(ExpirationDate, DateFormat.LongDate), "Video Junky Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Sorry, The product key you have entered is INVALID!", "Video Junky - Registeration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        AuthenticateProductCode = False
                    End If
                End If
            Else
                MessageBox.Show("Sorry, The product key you have entered is INVALID!", "Video Junky - Registeration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                AuthenticateProductCode = False
            End If
        Catch ex As Exception
            MessageBox.Show("A problem was detected while trying to authenticate your product key.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MyConn.Close()
        End Try
        EncodeFile()
    End Function

    ''' <summary>
    ''' Returns True once the fixed evaluation key has no unused row, either because it is marked
    ''' USED or because it is absent. It returns False while that row is still available. An error
    ''' shows a message and leaves the result False.
    ''' </summary>
    Public Function IsEvaluationPeriodOver() As Boolean
        DecodeFile()
        Dim EvaluationPeriodKey As String = "CVBXCVBVCX22V4B2"
        Dim MyConn As New OleDbConnection
        IsEvaluationPeriodOver = False
        MyConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & "C:\Program Files\Common Files\JS Script\1055\vj06pk001.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            MyConn.Open()
            Dim SQLSTR As String
            ' The key is a literal, so it is placed directly in the SQL text without a parameter.
            SQLSTR = "SELECT [Key], ValidityPeriod, Status, ExpiryDate FROM(ProdKey) " & _
                        " WHERE (STATUS <> 'USED')" & _
                        " AND ([Key] = '" & EvaluationPeriodKey & "')"


            Dim myOleDbDataAdapter As New OleDbDataAdapter(SQLSTR, MyConn)
            Dim ds As New DataSet()

            myOleDbDataAdapter.Fill(ds)
            ' Only whether a row exists is checked; the selected ValidityPeriod and ExpiryDate are
            ' not read here.
            If ds.Tables(0).Rows.Count > 0 Then
                IsEvaluationPeriodOver = False
            Else
                IsEvaluationPeriodOver = True
            End If

        Catch ex As Exception
            MessageBox.Show("An error occured while checking your evaluation period.", "Video Junky - Evaluation", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MyConn.Close()
        End Try

        ' Runs whether or not the query succeeded, so the file gets its stored name back.
        EncodeFile()
    End Function
End Class
