''' <summary>
''' Imports rental items from a fixed Excel template sheet into the rental tables in two passes.
''' AnalyzeData reads every titled row of the VJ_RENTALS sheet, writes one numbered line per failed
''' check into a report and counts the failures in ErrCount. Import then reads the sheet again and
''' inserts headers and items inside one transaction on the shared VJDBConn connection.
''' RunAnalysisAndImport runs the analysis first and calls Import only while ErrCount is zero, so
''' that field is the state that gates every write. SetColourScheme styles the form from a config
''' file on load, and the report button toggles the form between a collapsed and an expanded height
''' so the error list can be shown or hidden.
''' </summary>
Public Class frmImport_RentalItems_Format2

    ''' <summary>
    ''' Number of problems found by the latest analysis. AnalyzeData resets it to zero and raises it
    ''' on each failed check and on an exception, and RunAnalysisAndImport reads it to decide
    ''' whether Import runs.
    ''' </summary>
    Private ErrCount As Integer

    ''' <summary>
    '''                 Form load event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub frmImport_RentalItems_Format2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fires before the form is first shown, so the style and config colours are in place
        ' when the form appears.
        StyleXP(Me)

        '/// set the form colour scheme
        SetColourScheme()
    End Sub

    ''' <summary>
    '''                 Form closing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub frmImport_RentalItems_Format2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>   -Sets form colour
    ''' </summary>
    ''' <remarks>   = PROCEDURE =
    '''              + Sample syntax: SetColourScheme()
    '''             + Date Written: Monday, December 22, 2003
    ''' </remarks>
    Friend Sub SetColourScheme()
        ' Every setting is read from the config file at the application start-up path with exact
        ' string comparisons, so the flags must be the text TRUE and BlendDir must match one of
        ' four names exactly. Any failure, such as a colour string that ColorTranslator.FromHtml
        ' cannot parse, goes to AppErrors, and the scheme stays as far as it got.
        Try
            'create an instance of the configuration class
            'to access the config file
            Dim ClassConfig As New clsConfigSettingClass
            Dim CurrCtrl As Control
            Dim strGradDir As String

            ClassConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            '///check to see if colour scheme is enabled
            If ClassConfig.MyGet("EnableColourScheme") = "TRUE" Then

                '///check if toolbar colour has been enabled
                If ClassConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    '///Set the vbcommandbar properties
                    CommandBar1.CustomBackground = True
                    ' ToolbarColour is parsed as an HTML-style colour string, for example
                    ' "#336699" or a named colour such as "Navy".
                    CommandBar1.EnableCustomize = True

                    CommandBar1.BackColor = ColorTranslator.FromHtml(ClassConfig.MyGet("ToolbarColour"))

                Else
                    ' CustomBackground is switched off whenever the toolbar flag is anything other
                    ' than exactly TRUE.
                    CommandBar1.CustomBackground = False
                End If

                ' Walks the panel's direct child controls and sets FontColour on each one; the
                ' colour string is read and parsed again for every control.
                For Each CurrCtrl In BlendPanel1.Controls
                    '/// set the font colour
                    CurrCtrl.ForeColor = ColorTranslator.FromHtml(ClassConfig.MyGet("FontColour"))
                Next

                '/// set blend direction
                strGradDir = ClassConfig.MyGet("BlendDir")
                ' Each branch builds the same two-colour blend from StartColour to EndColour and
                ' differs only in its BlendStyle; an unknown or empty BlendDir matches no branch
                ' and leaves the panel's blend as it was.
                If strGradDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ClassConfig.MyGet("StartColour")), ColorTranslator.FromHtml(ClassConfig.MyGet("EndColour")))
                ElseIf strGradDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ClassConfig.MyGet("StartColour")), ColorTranslator.FromHtml(ClassConfig.MyGet("EndColour")))
                ElseIf strGradDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClassConfig.MyGet("StartColour")), ColorTranslator.FromHtml(ClassConfig.MyGet("EndColour")))
                ElseIf strGradDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClassConfig.MyGet("StartColour")), ColorTranslator.FromHtml(ClassConfig.MyGet("EndColour")))
                End If

                ' Repaints the form so the new blend and colours show at once.
                Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reports a tag as taken when a VJ_RENTAL_ITEMS row has it as ITEM_REF. A null tag is sent as
    ''' an empty string. The command carries no transaction, so it can only run while none is
    ''' pending on VJDBConn, as during AnalyzeData.
    ''' </summary>
    Private Function IsTagNoTaken(ByVal tagno As String) As Boolean
        Dim strItemId As String
        Dim MyComm As New OleDb.OleDbCommand("Select ITEM_ID From VJ_RENTAL_ITEMS Where ITEM_REF = ?", VJDBConn)
        MyComm.Parameters.AddWithValue("@ITEM_REF", If(tagno, ""))

        ' ExecuteScalar gives the first column of the first row, or Nothing when no row matches;
        ' the assignment to a String relies on implicit conversion.
        strItemId = MyComm.ExecuteScalar

        ' In VB a Nothing string compares equal to "", so both a missing row and an empty id count
        ' as free. For example, a tag with no matching item returns False.
        If IsNothing(strItemId) Or strItemId = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Uses the same lookup pattern against VJ_RENTAL_CATEGORIES. A category is valid only when a
    ''' row with that RENTL_CATEGORY exists and its CATEGORY_ID converts to a non-empty string. The
    ''' ByRef argument is never changed.
    ''' </summary>
    Private Function IsCategoryValid(ByRef CategoryName As String) As Boolean
        Dim strRcatid As String
        Dim MyComm As New OleDb.OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ?", VJDBConn)
        MyComm.Parameters.AddWithValue("@RENTL_CATEGORY", If(CategoryName, ""))

        strRcatid = MyComm.ExecuteScalar

        If IsNothing(strRcatid) Or strRcatid = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the CATEGORY_ID for a category name with no transaction attached. When no row
    ''' matches, ExecuteScalar returns Nothing, which converts to the Integer 0.
    ''' </summary>
    Private Function GetCategoryID_Analysis(ByRef CategoryName As String) As Integer
        Dim intRentalCatId As Integer
        Dim MyComm As New OleDb.OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ?", VJDBConn)
        MyComm.Parameters.AddWithValue("@RENTL_CATEGORY", If(CategoryName, ""))
        intRentalCatId = MyComm.ExecuteScalar()
        Return intRentalCatId
    End Function

    ''' <summary>
    ''' Runs the same category query as a member of the caller's transaction, which Import needs
    ''' because VJDBConn has a pending transaction while it inserts; a name with no match comes back
    ''' as 0.
    ''' </summary>
    Private Function GetCategoryID_Import(ByRef CategoryName As String, ByRef Mytrans As OleDb.OleDbTransaction) As Integer
        Dim intRentalCatId As Integer
        Dim MyComm As New OleDb.OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ?", VJDBConn)
        MyComm.Parameters.AddWithValue("@RENTL_CATEGORY", If(CategoryName, ""))

        ' ADO.NET refuses to run a command on a connection with a pending local transaction unless
        ' the command carries that transaction.
        MyComm.Transaction = Mytrans
        intRentalCatId = MyComm.ExecuteScalar()

        Return intRentalCatId
    End Function

    ''' <summary>
    ''' Finds an existing header by TITLE inside the import transaction, so it also sees a header
    ''' inserted earlier in the same run. Import relies on this to hang several sheet rows with one
    ''' title off a single header. No match converts to 0, which Import reads as "no header yet".
    ''' </summary>
    Private Function GetRentalId(ByVal Title As String, ByRef Mytrans As OleDb.OleDbTransaction) As Integer
        Dim MyComm As New OleDb.OleDbCommand("Select RENTL_ID From VJ_RENTAL_ITEM_HEADER Where TITLE = ?", VJDBConn)
        MyComm.Parameters.AddWithValue("@TITLE", If(Title, ""))
        Dim RenltId As Integer

        MyComm.Transaction = Mytrans

        RenltId = MyComm.ExecuteScalar()

        Return RenltId
    End Function

    ''' <summary>
    ''' Checks each titled row of the template sheet in turn and writes nothing to the database.
    ''' Each failed check adds one to ErrCount and appends a report line numbered with the new
    ''' count, so one row can give several lines. For example, a row with an unknown category and a
    ''' non-numeric cost adds lines starting "1&gt;" and "2&gt;".
    ''' </summary>
    Private Sub AnalyzeData()
        WaitCursor()

        '/// start each analysis with a clean error count
        ErrCount = 0

        Dim DtsAdapt As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim Xcon As New OleDb.OleDbConnection
        Dim SrcString As String
        Dim strCon As String
        Dim I As Integer

        '/// vars to hold data from import sheet
        Dim strCostPrice As String
        Dim strDirector As String
        Dim strGenre As String
        Dim strRentalCat As String
        Dim strRentalType As String
        Dim strRelYear As String
        Dim strRunTime As String
        Dim strTitle As String
        Dim strTotalIncome As String
        Dim strTagNo As String
        ' Holds the trimmed tags already met in this sheet, compared without regard to case, so
        ' "a12" after "A12 " is reported as a repeat.
        Dim seenTags As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Try
            '' ----- Create analysis report ------
            Dim sBuilder As New System.Text.StringBuilder()

            ''/// lets put in some info
            With sBuilder
                .Append("Video Junky: Import Rental Items Analysis")
                .Append(vbCrLf)
                .Append(vbCrLf)
            End With

            lblProgress.Text = "Analyzing Data..."
            Refresh()

            With Xcon
                ' The workbook path is GetConSet(1) plus a fixed template path. HDR=Yes makes the
                ' first sheet row supply the column names used below, and IMEX=1 makes the
                ' provider read mixed-type columns as text.
                strCon = GetConSet(1)
                .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strCon & "\Database\Templates\RENTAL_ITEMS_FORMAT_2.xls;Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""
                .Open()


                pgbarProgress.Value = 0

                ' Only rows with a TITLE cell are loaded; the loop still skips any title that
                ' NullHelper turns into an empty string.
                SrcString = "SELECT * FROM [VJ_RENTALS$] WHERE TITLE IS NOT NULL"

                DtsAdapt = New OleDb.OleDbDataAdapter(SrcString, Xcon)

                ds = New DataSet
                '/// lets open up the dataset
                DtsAdapt.Fill(ds)

                ' An empty sheet skips the loop and leaves ErrCount at zero, so the data is
                ' reported as valid.
                If ds.Tables(0).Rows.Count > 0 Then
                    '/// display the progress bar and let it trundle on
                    lblProcess.Visible = True
                    lblProcess.Text = "0 Of " & CStr(ds.Tables(0).Rows.Count)
                    lblProcess.Refresh()
                    pgbarProgress.Maximum = ds.Tables(0).Rows.Count
                    pgbarProgress.Step = 1

                    For I = 0 To ds.Tables(0).Rows.Count - 1
                        ' The counter shows the zero-based index, so the first row reads "0 Of n"
                        ' and the last reads "n-1 Of n".
                        lblProcess.Text = I & " Of " & CStr(ds.Tables(0).Rows.Count)
                        lblProcess.Refresh()
                        pgbarProgress.Value = I

                        If NullHelper(ds.Tables(0).Rows(I).Item("TITLE")) = "" Then
                            '/// empty row - just ignore it
                        Else
                            strTitle = NullHelper(ds.Tables(0).Rows(I).Item("TITLE"))

                            '/// check if category has been entered
                            If IsNothing(NullHelper((ds.Tables(0).Rows(I).Item("RENTAL_CATEGORY")))) Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - The rental category is missing")
                                sBuilder.Append(vbCrLf)
                            End If

                            '/// check that the category entered exists in the table
                            strRentalCat = NullHelper((ds.Tables(0).Rows(I).Item("RENTAL_CATEGORY")))
                            ' Looks the category up by name in the database; IsCategoryValid sends
                            ' a Nothing value as an empty string.
                            If IsCategoryValid(strRentalCat) = False Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - The category entered does not exist in the database")
                                sBuilder.Append(vbCrLf)
                            End If

                            '/// check that the tag number is entered
                            strTagNo = NullHelper((ds.Tables(0).Rows(I).Item("TAG_NO")))
                            If IsNothing(strTagNo) Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - The tag number is missing.")
                                sBuilder.Append(vbCrLf)
                            End If
                            ' This test checks the database only, while the seenTags test below
                            ' catches repeats within the sheet itself; both can fire for the same
                            ' row.
                            If IsTagNoTaken(strTagNo) Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - Tag number (" & strTagNo & ") is already in use.")
                                sBuilder.Append(vbCrLf)
                            End If
                            ' HashSet.Add returns False when the trimmed tag is already in the
                            ' set, so the first occurrence passes and each later one is reported.
                            ' Empty tags are left out of this test.
                            If strTagNo <> "" AndAlso Not seenTags.Add(Trim(strTagNo)) Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - Tag number (" & strTagNo & ") appears more than once in the sheet.")
                                sBuilder.Append(vbCrLf)
                            End If

                            strRentalType = CStr(NullHelper((ds.Tables(0).Rows(I).Item("RENTAL_TYPES"))))

                            '/// check that the cost price is a valid number
                            strCostPrice = NullHelper(ds.Tables(0).Rows(I).Item("COST_PRICE"))
                            ' An empty cell fails IsNumeric; values that pass, such as "12.50",
                            ' are later turned into Double by CDbl in Import after trimming.
                            If IsNumeric(strCostPrice) = False Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - The cost price is not a valid number.")
                                sBuilder.Append(vbCrLf)
                            End If

                            '/// check that the total income is a valid number
                            strTotalIncome = NullHelper(ds.Tables(0).Rows(I).Item("TOTAL_INCOME"))
                            If IsNumeric(strTotalIncome) = False Then
                                ErrCount += 1
                                sBuilder.Append(CStr(ErrCount) & ">Title: " & strTitle & " - The total income is not a valid number.")
                                sBuilder.Append(vbCrLf)
                            End If

                            strDirector = NullHelper(ds.Tables(0).Rows(I).Item("DIRECTOR"))
                            strGenre = NullHelper(ds.Tables(0).Rows(I).Item("GENRE"))
                            strRelYear = NullHelper(ds.Tables(0).Rows(I).Item("REL_YEAR"))
                            strRunTime = NullHelper(ds.Tables(0).Rows(I).Item("RUNTIME"))

                        End If
                        pgbarProgress.Value = I
                    Next

                    pgbarProgress.Value = I
                    lblProgress.Text = "Analysis Complete..."
                End If

                pgbarProgress.Value = 0
                ' With no errors the text box shows a success message. Otherwise it gets the full
                ' report, and the form grows to its expanded height of 432 with the up image,
                ' matching the state that cmdViewReport_Click toggles.
                If ErrCount = 0 Then
                    tbxErrors.Text = "The data format is valid!"
                Else
                    tbxErrors.Text = sBuilder.ToString()
                    Size = New Size(475, 432)
                    cmdViewReport.NormalImage = imgUp.Image

                End If

                sBuilder = Nothing
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Performaing Data Analysis", Me.Name.ToString)
            '/// an analysis that did not finish must not let the import run
            ErrCount += 1
        Finally
            ' Closing the workbook connection here releases the file whether the analysis finished
            ' or threw.
            Xcon.Close()
        End Try     '/// Begin try

    End Sub
    ''' <summary>
    ''' Reads the same sheet again. For each titled row it finds or creates a header for the trimmed
    ''' title, then inserts one item row linked to it, all in one transaction on VJDBConn. An
    ''' exception inside the loop rolls back every insert of the run, so the tables keep either all
    ''' rows from the sheet or none.
    ''' </summary>
    Private Sub Import()

        '/// import data at this point
        WaitCursor()

        Dim DtsAdapt As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim Xcon As New OleDb.OleDbConnection
        Dim SrcString As String
        Dim strCon As String
        Dim I As Integer
        Dim strRentalType As String
        Dim sngCostPrice As String
        Dim intNoRows As Integer
        Dim dblRunTime As Double
        Dim strTotalIncome As String
        Dim intRentalId As Integer
        Dim strTagNo As String
        Dim trans As OleDb.OleDbTransaction
        Dim strInsertSql As String

        Dim cmdReader As OleDb.OleDbCommand
        Dim MyComm As OleDb.OleDbCommand
        Dim intMaxRenId As Integer

        Try
            lblProgress.Text = "Importing Data..."
            Refresh()

            With Xcon
                strCon = GetConSet(1)
                .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strCon & "\Database\Templates\RENTAL_ITEMS_FORMAT_2.xls;Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""
                .Open()

                SrcString = "SELECT * FROM [VJ_RENTALS$] WHERE TITLE IS NOT NULL"

                DtsAdapt = New OleDb.OleDbDataAdapter(SrcString, Xcon)

                ds = New DataSet
                DtsAdapt.Fill(ds)

                If ds.Tables(0).Rows.Count > 0 Then
                    '/// display the progress bar and let it trundle on
                    lblProcess.Visible = True
                    lblProcess.Text = "0 Of " & CStr(ds.Tables(0).Rows.Count)
                    lblProcess.Refresh()

                    '/// lets start a transaction
                    trans = VJDBConn.BeginTransaction

                    ' From here every command, including the lookups in GetRentalId and
                    ' GetCategoryID_Import, carries trans, because VJDBConn now has a pending
                    ' transaction.
                    Try
                        pgbarProgress.Maximum = ds.Tables(0).Rows.Count
                        pgbarProgress.Step = 1

                        For I = 0 To ds.Tables(0).Rows.Count - 1
                            lblProcess.Text = I & " Of " & CStr(ds.Tables(0).Rows.Count)
                            lblProcess.Refresh()
                            pgbarProgress.Value = I

                            If NullHelper(ds.Tables(0).Rows(I).Item("TITLE")) = "" Then
                                '/// empty row ignore it
                            Else
                                ' A RUNTIME that is empty or not numeric is stored as 0 rather
                                ' than failing the row; the analysis does not check this column.
                                If IsNumeric(NullHelper(ds.Tables(0).Rows(I).Item("RUNTIME"))) Then
                                    dblRunTime = CDbl(NullHelper(ds.Tables(0).Rows(I).Item("RUNTIME")))
                                Else
                                    dblRunTime = 0.0
                                End If


                                ''/// check that a rental header does not already exist
                                intRentalId = GetRentalId(Trim(NullHelper(ds.Tables(0).Rows(I).Item("TITLE"))), trans)


                                ''/// if does not exist create a new rental
                                If intRentalId = 0 Then
                                    ' Headers are keyed by trimmed title. The first row with a
                                    ' given title creates the header from that row's category,
                                    ' director, genre, year and runtime. Later rows with the same
                                    ' title reuse it, and their values in those columns are not
                                    ' written.
                                    SrcString = "INSERT INTO VJ_RENTAL_ITEM_HEADER " & _
                                        "(TITLE, CATEGORY_ID, DIRECTOR, GENRE, REL_YEAR, RUNTIME, LAST_UPD_DTE, LAST_UPD_PSN) " & _
                                       " VALUES (?, ?, ?, ?, ?, ?, ?, ?)"

                                    '/// insert the record
                                    cmdReader = New OleDb.OleDbCommand(SrcString, VJDBConn)
                                    cmdReader.Parameters.AddWithValue("@TITLE", Trim(ds.Tables(0).Rows(I).Item("TITLE")))
                                    ' The category id is looked up inside the transaction; a name
                                    ' with no match is stored as 0.
                                    cmdReader.Parameters.AddWithValue("@CATEGORY_ID", Me.GetCategoryID_Import(NullHelper(ds.Tables(0).Rows(I).Item("RENTAL_CATEGORY")), trans))
                                    cmdReader.Parameters.AddWithValue("@DIRECTOR", If(NullHelper(ds.Tables(0).Rows(I).Item("DIRECTOR")), ""))
                                    cmdReader.Parameters.AddWithValue("@GENRE", If(NullHelper(ds.Tables(0).Rows(I).Item("GENRE")), ""))
                                    cmdReader.Parameters.AddWithValue("@REL_YEAR", If(NullHelper(ds.Tables(0).Rows(I).Item("REL_YEAR")), ""))
                                    cmdReader.Parameters.AddWithValue("@RUNTIME", dblRunTime)
                                    ' LAST_UPD_DTE gets the current time as text in
                                    ' FormatDateTime's general date format for the current
                                    ' culture.
                                    cmdReader.Parameters.AddWithValue("@LAST_UPD_DTE", FormatDateTime(Now()))
                                    cmdReader.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))
                                    cmdReader.Transaction = trans
                                    cmdReader.ExecuteNonQuery()

                                    '/// get the rental id for the rental audit table
                                    MyComm = New OleDb.OleDbCommand("SELECT @@IDENTITY", VJDBConn)
                                    ' SELECT @@IDENTITY on the same connection and transaction
                                    ' returns the autonumber made by the header insert just above,
                                    ' which becomes this header's RENTL_ID.
                                    MyComm.Transaction = trans
                                    intMaxRenId = MyComm.ExecuteScalar()
                                    intRentalId = intMaxRenId

                                End If

                                strTagNo = NullHelper(ds.Tables(0).Rows(I).Item("TAG_NO"))
                                strRentalType = NullHelper(ds.Tables(0).Rows(I).Item("RENTAL_TYPES"))
                                sngCostPrice = NullHelper(ds.Tables(0).Rows(I).Item("COST_PRICE"))
                                strTotalIncome = NullHelper(ds.Tables(0).Rows(I).Item("TOTAL_INCOME"))

                                ' Each item is inserted as active (ITEM_STATUS TRUE) with rental
                                ' status 'IN'. It is linked to the header id found or created
                                ' above and keyed by the trimmed tag as ITEM_REF.
                                strInsertSql = "INSERT INTO VJ_RENTAL_ITEMS " & _
                                "(TITLE, RENTL_ID, ITEM_REF, ITEM_TYPE, ITEM_COST, TOTAL_INCOME, ITEM_STATUS, ITEM_RENTL_STATUS) " & _
                                " VALUES (?, ?, ?, ?, ?, ?, TRUE,'IN')"

                                '/// insert the record
                                MyComm = New OleDb.OleDbCommand(strInsertSql, VJDBConn)
                                MyComm.Parameters.AddWithValue("@TITLE", Trim(CStr(ds.Tables(0).Rows(I).Item("TITLE"))))
                                MyComm.Parameters.AddWithValue("@RENTL_ID", intRentalId)
                                MyComm.Parameters.AddWithValue("@ITEM_REF", Trim(strTagNo))
                                MyComm.Parameters.AddWithValue("@ITEM_TYPE", Trim(strRentalType.ToString()))
                                ' CDbl throws on text that is not numeric; the analysis rejects
                                ' such values first, and any throw here rolls back the whole
                                ' import through the Catch below.
                                MyComm.Parameters.AddWithValue("@ITEM_COST", CDbl(Trim(sngCostPrice.ToString)))
                                MyComm.Parameters.AddWithValue("@TOTAL_INCOME", CDbl(Trim(strTotalIncome.ToString)))
                                MyComm.Transaction = trans

                                intNoRows = MyComm.ExecuteNonQuery()
                            End If

                            pgbarProgress.Value = I
                        Next

                        '/// if there were no errors commit the transaction
                        trans.Commit()

                        lblProcess.Visible = False
                        pgbarProgress.Value = I
                        lblProgress.Text = "Import Completed successfully!"
                        ' After a commit the import button is disabled, so this form instance
                        ' cannot insert the same sheet a second time.
                        cmdImport.Enabled = False
                    Catch ex As Exception
                        '/// run a rollback on the transaction
                        trans.Rollback()
                        ' The rollback runs before the error is reported, so no row of this run is
                        ' kept, and cmdImport stays enabled for another attempt.
                        AppErrors("Unable to process database transaction (Errors Importing Rentals): " & ex.Message, ex.Source.ToString, "Saving Balance Adjustment", Me.Name.ToString)
                    End Try
                End If
            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Importing Data", Me.Name.ToString)
        Finally
            ' Closes the workbook connection on every path; VJDBConn is shared and stays open.
            Xcon.Close()
        End Try
    End Sub

    ''' <summary>
    '''                 Starts the Data Analysis processing 
    '''                 and the importing of data
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub RunAnalysisAndImport()
        WaitCursor()

        ' Import runs only when ErrCount is still zero after AnalyzeData, so nothing is written
        ' when any check failed or the analysis threw.
        Try
            AnalyzeData()

            If ErrCount = 0 Then
                Import()
            Else
                lblProgress.Text = "Cannot Import!"
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Performing Data Analysis And Import", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        RunAnalysisAndImport()
    End Sub
    Private Sub cmdViewReport_Click() Handles cmdViewReport.Click
        ' Any height below 432 counts as collapsed. The button toggles between the expanded height
        ' 432 and the collapsed height 176 at a fixed width of 475 and swaps the arrow image to
        ' match.
        If Me.Size.Height < 432 Then
            Size = New Size(475, 432)
            cmdViewReport.NormalImage = imgUp.Image
        Else
            Size = New Size(475, 176)
            cmdViewReport.NormalImage = imgDown.Image
        End If
    End Sub
End Class
