' Checks rental titles and their physical items from a fixed Excel template, then imports them
' into the application database. The Import button calls RunAnalysisAndImport. That method zeroes
' the shared ErrCount field, runs AnalyzeData over every sheet row, and calls Import only when no
' error was counted. AnalyzeData writes numbered problems into a report box and enlarges the form
' to show it. Import writes one header row per title and one item row per slash-separated entry,
' all in a single transaction on the shared VJDBConn connection. Both passes read the workbook on
' their own connection and close it in a Finally block.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb

Public Class frmImport_RentalItems_Format1

    ''' <summary>
    ''' Running error total shared by AnalyzeData and RunAnalysisAndImport. It also numbers each
    ''' report line, so the first problem reads 1&gt; and the second 2&gt;. It must be zeroed before
    ''' each analysis, or errors left from an earlier click would still block the import.
    ''' </summary>
    Private ErrCount As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Styling runs at load so the colour scheme is in place before the form is first shown.
    ''' </summary>
    Private Sub frmImport_RentalItems_Format1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the forms position and style
        SubMain.StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmImport_RentalItems_Format1_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Applies colour settings read by key from the .config file beside the executable. Nothing
    ''' changes unless EnableColourScheme reads exactly TRUE. A BlendDir value other than the four
    ''' tested leaves the panel's existing blend unchanged. Any failure, such as a colour string
    ''' FromHtml cannot parse, goes to SubMain.AppErrors instead of escaping the load handler.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim cls1 As New clsConfigSettingClass
            'Set the file name of the configuration file
            cls1.DocumentName = Application.StartupPath & "\Video_Junky.config"
            'Enable Colour Coding
            If cls1.MyGet("EnableColourScheme") = "TRUE" Then
                If cls1.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(cls1.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                Dim oControl As Control
                'Load All Panel Backgrounds
                For Each oControl In BlendPanel1.Controls
                    oControl.ForeColor = ColorTranslator.FromHtml(cls1.MyGet("FontColour"))
                Next
                Dim strBlendDirection As String
                strBlendDirection = cls1.MyGet("BlendDir")
                'Select Case for panel backgrounds
                If strBlendDirection = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cls1.MyGet("StartColour")), ColorTranslator.FromHtml(cls1.MyGet("EndColour")))
                ElseIf strBlendDirection = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cls1.MyGet("StartColour")), ColorTranslator.FromHtml(cls1.MyGet("EndColour")))
                ElseIf strBlendDirection = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls1.MyGet("StartColour")), ColorTranslator.FromHtml(cls1.MyGet("EndColour")))
                ElseIf strBlendDirection = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls1.MyGet("StartColour")), ColorTranslator.FromHtml(cls1.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any VJ_RENTAL_ITEMS row already holds this ITEM_REF. ExecuteScalar gives
    ''' the first column of the first row, or Nothing when no row matches, which is read as the tag
    ''' being free. It runs on the shared VJDBConn, which must already be open.
    ''' </summary>
    Private Function IsTagNoTaken(ByVal tagno As String) As Boolean
        Dim _tmpValue As String
        Dim _cmd1 As New OleDbCommand("Select ITEM_ID From VJ_RENTAL_ITEMS Where ITEM_REF = ?", VJDBConn)
        ' OleDb binds ? placeholders by position, so the name given here does not matter. A
        ' Nothing tag is sent as an empty string so the parameter always has a value.
        _cmd1.Parameters.AddWithValue("?", If(tagno, ""))
        _tmpValue = _cmd1.ExecuteScalar
        If IsNothing(_tmpValue) Or _tmpValue = "" Then
            IsTagNoTaken = False
            Exit Function
        Else
            IsTagNoTaken = True
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Same lookup as GetCategoryID_Analysis, but it only reports whether the exact RENTL_CATEGORY
    ''' name matched a row.
    ''' </summary>
    Private Function IsCategoryValid(ByRef CategoryName As String) As Boolean
        Dim _tmpValue As String
        Dim _cmd1 As New OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ? ", VJDBConn)
        _cmd1.Parameters.AddWithValue("?", If(CategoryName, ""))
        _tmpValue = _cmd1.ExecuteScalar
        If IsNothing(_tmpValue) Or _tmpValue = "" Then
            IsCategoryValid = False
            Exit Function
        Else
            IsCategoryValid = True
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Returns the CATEGORY_ID for a category name, or 0 when no row matches. It is used by the
    ''' analysis pass, before Import opens its transaction.
    ''' </summary>
    Private Function GetCategoryID_Analysis(ByRef CategoryName As String) As Integer
        Dim _tmpValue As String
        Dim _cmd1 As New OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ? ", VJDBConn)
        _cmd1.Parameters.AddWithValue("?", If(CategoryName, ""))
        _tmpValue = _cmd1.ExecuteScalar
        If IsNothing(_tmpValue) Or _tmpValue = "" Then
            GetCategoryID_Analysis = 0
            Exit Function
        Else
            GetCategoryID_Analysis = CInt(_tmpValue)
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Transaction-aware version of GetCategoryID_Analysis, called while Import's transaction is
    ''' open. OleDb refuses to run a command on a connection with a pending transaction unless the
    ''' command carries that transaction, which is why Mytrans is attached. An unknown name gives 0,
    ''' and Import writes that into CATEGORY_ID unchanged.
    ''' </summary>
    Private Function GetCategoryID_Import(ByRef CategoryName As String, ByRef Mytrans As OleDbTransaction) As Integer
        Dim _tmpValue As String
        Dim _cmd1 As New OleDbCommand("Select CATEGORY_ID From VJ_RENTAL_CATEGORIES Where RENTL_CATEGORY = ? ", VJDBConn)
        _cmd1.Parameters.AddWithValue("?", If(CategoryName, ""))
        _cmd1.Transaction = Mytrans
        _tmpValue = _cmd1.ExecuteScalar
        If IsNothing(_tmpValue) Or _tmpValue = "" Then
            GetCategoryID_Import = 0
            Exit Function
        Else
            GetCategoryID_Import = CInt(_tmpValue)
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Reads every titled row of the template sheet and appends a numbered line to the report for
    ''' each problem, raising ErrCount each time. It writes nothing to the database; it only queries
    ''' categories and existing tags. The caller decides from ErrCount whether Import may run.
    ''' </summary>
    Private Sub AnalyzeData()
        SubMain.WaitCursor()
        Dim cn As New OleDbConnection
        Try
            Dim Errors As New System.Text.StringBuilder
            Dim tmpPath As String
            Dim i As Integer
            Dim sSql As String
            Dim dapt As OleDbDataAdapter
            Dim dset As DataSet
            Dim _catID As Integer

            With Errors
                .Append("Video Junky: Import Rental Items Analysis")
                .Append(vbNewLine)
                .Append(vbNewLine)
            End With

            lblProgress.Text = "Analyzing Data..."
            Me.Refresh()
            tmpPath = CStr(SubMain.GetConSet(1))

            ' HDR=Yes makes the first sheet row supply the column names used below. IMEX=1 has the
            ' driver return mixed-type columns as text, so entries such as 10/12 arrive as strings
            ' ready to split.
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            tmpPath & "\Database\Templates\RENTAL_ITEMS_FORMAT_1.xls;" & _
            "Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""

            cn.Open()

            pgbarProgress.Value = 0

            ' Jet needs the trailing $ to address a worksheet. Rows whose TITLE cell is empty are
            ' dropped here and checked again per row below.
            sSql = "SELECT * FROM [VJ_RENTALS$] WHERE TITLE IS NOT NULL"
            dapt = New OleDbDataAdapter(sSql, cn)
            dset = New DataSet
            dapt.Fill(dset)

            Dim strItemTag() As String
            Dim strCostPrice() As String
            Dim strItemType() As String
            Dim strIncome() As String
            Dim j As Integer
            ' Holds every non-blank tag seen so far across all rows in this pass, ignoring case.
            ' So A1 on one row and a1 on a later row count as a duplicate within the sheet.
            Dim seenTags As New System.Collections.Generic.HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

            Dim strRentlTitle As String
            Dim strRentalCat As String
            Dim strCostInput As String
            Dim strTagInput As String
            Dim strIncomeInput As String

            If dset.Tables(0).Rows.Count > 0 Then
                lblProcess.Visible = True
                ' The counter shows rows started, so it reads 0 Of n before the first row and n-1
                ' Of n on the last.
                lblProcess.Text = "0 Of " & CStr(dset.Tables(0).Rows.Count)
                lblProcess.Refresh()

                pgbarProgress.Maximum = dset.Tables(0).Rows.Count
                pgbarProgress.Step = 1

                For i = 0 To dset.Tables(0).Rows.Count - 1

                    lblProcess.Text = CStr(i) & " Of " & CStr(dset.Tables(0).Rows.Count)
                    lblProcess.Refresh()

                    pgbarProgress.Value = i

                    'Rentl_Title
                    If NullHelper(dset.Tables(0).Rows(i).Item("TITLE")) <> "" Then

                        strRentlTitle = NullHelper(dset.Tables(0).Rows(i).Item("TITLE"))

                        'RenalCategory
                        If IsNothing(NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_CATEGORY"))) = False Then
                            _catID = GetCategoryID_Analysis(NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_CATEGORY")))
                        Else
                            ErrCount += 1
                            Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The rental category is missing")
                            Errors.Append(vbNewLine)
                        End If
                        ' Runs for every titled row whatever happened in the branch above. It
                        ' counts one error when no category row has this exact name.
                        If Not IsCategoryValid(NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_CATEGORY"))) Then
                            ErrCount += 1
                            Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The category entered does not exist in the database")
                            Errors.Append(vbNewLine)
                        End If

                        strRentalCat = NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_TYPES"))
                        strTagInput = NullHelper(dset.Tables(0).Rows(i).Item("TAG_NO"))
                        strCostInput = NullHelper(dset.Tables(0).Rows(i).Item("COST_PRICE"))
                        strIncomeInput = NullHelper(dset.Tables(0).Rows(i).Item("TOTAL_INCOME"))
                        ' Each of the four columns lists one value per physical copy, separated by
                        ' slashes. For example, TAG_NO A1/A2, RENTAL_TYPES DVD/VHS, COST_PRICE
                        ' 10/12 and TOTAL_INCOME 0/5 describe two items. Item j takes the j-th
                        ' piece of each list.
                        strItemTag = strTagInput.Split("/"c)
                        strItemType = strRentalCat.Split("/"c)
                        strCostPrice = strCostInput.Split("/"c)
                        strIncome = strIncomeInput.Split("/"c)

                        Dim _tmp1 As String
                        Dim _tmp2 As String
                        Dim _cost As Double
                        Dim _Income As Double

                        ' All four lists must be the same length because Import indexes them by
                        ' the same j. In the example, types DVD alone against tags A1/A2 gives
                        ' lengths 1 and 2 and is reported. The ElseIf chain reports only the first
                        ' mismatch it finds, and a mismatched row skips all per-item checks.
                        If strItemTag.Length <> strItemType.Length Then
                            ErrCount += 1
                            Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The number of items do not match")
                            Errors.Append(vbNewLine)

                        ElseIf strItemType.Length <> strCostPrice.Length Then
                            ErrCount += 1
                            Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The number of items do not match")
                            Errors.Append(vbNewLine)

                        ElseIf strCostPrice.Length <> strIncome.Length Then
                            ErrCount += 1
                            Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The number of items do not match")
                            Errors.Append(vbNewLine)

                        Else
                            ' Per-item checks. One item can raise several errors, such as a blank
                            ' tag plus a non-numeric cost, and each one raises ErrCount.
                            For j = 0 To strItemTag.Length - 1

                                _tmp1 = Trim(strItemTag(j).ToString)
                                If _tmp1 = "" Then
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - Invalid Tag number")
                                    Errors.Append(vbNewLine)
                                End If
                                ' This compares each tag with tags already in
                                ' VJ_RENTAL_ITEMS and with earlier tags in the sheet. A blank tag
                                ' is still looked up after being reported as invalid.
                                If IsTagNoTaken(_tmp1) Then
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - Tag number (" & _tmp1 & ") is already in use.")
                                    Errors.Append(vbNewLine)
                                End If
                                If _tmp1 <> "" AndAlso Not seenTags.Add(_tmp1) Then
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - Tag number (" & _tmp1 & ") appears more than once in the sheet.")
                                    Errors.Append(vbNewLine)
                                End If
                                _tmp2 = Trim(strItemType(j).ToString)
                                If _tmp2 = "" Then
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - Invalid Item type")
                                    Errors.Append(vbNewLine)
                                End If
                                ' A non-numeric cost or income would make Import's CDbl throw and
                                ' roll back the whole transaction, so it is caught here instead.
                                If IsNumeric(strCostPrice(j).ToString) Then
                                    _cost = CDbl(strCostPrice(j).ToString)
                                Else
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The cost price value for tag " & _tmp1 & " is not numeric")
                                    Errors.Append(vbNewLine)
                                End If
                                If IsNumeric(strIncome(j).ToString) Then
                                    _Income = CDbl(strIncome(j).ToString)
                                Else
                                    ErrCount += 1
                                    Errors.Append(CStr(ErrCount) & ">Title: " & strRentlTitle & " - The Total Income value for tag " & _tmp1 & " is not numeric")
                                    Errors.Append(vbNewLine)
                                End If
                            Next

                        End If

                    End If

                    pgbarProgress.Value = i
                Next
                ' After the loop, i equals Rows.Count, which is the bar's Maximum, so the bar
                ' shows full just before it is reset to 0.
                pgbarProgress.Value = i
                lblProgress.Text = "Analysis Complete..."
            End If
            pgbarProgress.Value = 0

            ' Zero means every row passed. Otherwise the report is shown and the form grows to the
            ' 432-pixel height that cmdViewReport_Click treats as expanded.
            If ErrCount = 0 Then
                tbxErrors.Text = "The data format is valid!"
            Else
                tbxErrors.Text = Errors.ToString
                Me.Size = New Size(475, 432)
                cmdViewReport.NormalImage = Me.imgUp.Image
            End If
        Catch ex As Exception
            ' Counting the exception as an error stops RunAnalysisAndImport from importing after
            ' an analysis that could not finish, for example when the workbook cannot be opened.
            ErrCount += 1
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Performaing Data Analysis", Me.Name.ToString)
        Finally
            ' cn is created before the Try so this Close runs whether or not Open succeeded.
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the sheet into the database. Each titled row becomes one VJ_RENTAL_ITEM_HEADER row,
    ''' followed by one VJ_RENTAL_ITEMS row per slash-separated item linked to that header's new
    ''' key. It assumes AnalyzeData has already passed the same sheet, because it repeats none of
    ''' those checks.
    ''' </summary>
    Private Sub Import()
        SubMain.WaitCursor()
        Dim cn As New OleDbConnection
        Try

            Dim tmpPath As String
            Dim i As Integer
            Dim sSql As String
            Dim dapt As OleDbDataAdapter
            Dim dset As DataSet
            Dim tran As OleDbTransaction
            Dim strCmnd As OleDbCommand
            Dim strCmd_GetId As OleDbCommand
            Dim _RecordCount As Short

            Dim strRentalCat As String
            Dim strCostInput As String
            Dim strTagInput As String
            Dim strIncomeInput As String
            Dim strItemTag() As String
            Dim strCostPrice() As String
            Dim strItemType() As String
            Dim strIncome() As String
            Dim j As Integer
            Dim _rentalID As Integer

            Dim _lastrunTime As Double


            lblProgress.Text = "Importing Data..."
            Me.Refresh()
            tmpPath = CStr(SubMain.GetConSet(1))
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
           tmpPath & "\Database\Templates\RENTAL_ITEMS_FORMAT_1.xls;" & _
           "Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""

            cn.Open()

            'Rental Header
            sSql = "SELECT * FROM [VJ_RENTALS$] WHERE TITLE IS NOT NULL"
            dapt = New OleDbDataAdapter(sSql, cn)
            dset = New System.Data.DataSet

            dapt.Fill(dset)

            If dset.Tables(0).Rows.Count > 0 Then
                lblProcess.Visible = True
                lblProcess.Text = "0 Of " & CStr(dset.Tables(0).Rows.Count)
                lblProcess.Refresh()

                ' One transaction covers every row. Either the whole sheet is stored or, after any
                ' failure, nothing is.
                tran = VJDBConn.BeginTransaction
                Try
                    pgbarProgress.Maximum = dset.Tables(0).Rows.Count
                    pgbarProgress.Step = 1
                    For i = 0 To dset.Tables(0).Rows.Count - 1

                        lblProcess.Text = CStr(i) & " Of " & CStr(dset.Tables(0).Rows.Count)
                        lblProcess.Refresh()

                        pgbarProgress.Value = i

                        If NullHelper(dset.Tables(0).Rows(i).Item("TITLE")) <> "" Then
                            ' A blank or non-numeric RUNTIME is stored as 0, not treated as an
                            ' error.
                            If IsNumeric(NullHelper(dset.Tables(0).Rows(i).Item("RUNTIME"))) Then
                                _lastrunTime = CDbl(NullHelper(dset.Tables(0).Rows(i).Item("RUNTIME")))
                            Else
                                _lastrunTime = 0.0
                            End If
                            ' Values are built into the SQL text. strQuote is applied to each text
                            ' value. Numbers are formatted with the invariant culture, so a
                            ' runtime of 95.5 is written as 95.5 even where the system uses a
                            ' comma as the decimal separator.
                            sSql = "INSERT INTO VJ_RENTAL_ITEM_HEADER (TITLE, CATEGORY_ID, DIRECTOR, GENRE, REL_YEAR, RUNTIME, LAST_UPD_DTE, LAST_UPD_PSN) " & _
                                    " VALUES ('" & SubMain.strQuote(Trim(dset.Tables(0).Rows(i).Item("TITLE"))) & "', " & _
                                    GetCategoryID_Import(NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_CATEGORY")), tran) & " , '" & _
                                    SubMain.strQuote(NullHelper(dset.Tables(0).Rows(i).Item("DIRECTOR"))) & "', '" & _
                                    SubMain.strQuote(NullHelper(dset.Tables(0).Rows(i).Item("GENRE"))) & "', '" & _
                                    SubMain.strQuote(NullHelper(dset.Tables(0).Rows(i).Item("REL_YEAR"))) & "', " & _
                                    _lastrunTime.ToString(System.Globalization.CultureInfo.InvariantCulture) & " , '" & _
                                    FormatDateTime(Now, DateFormat.GeneralDate) & "','" & SubMain.strQuote(SubMain.CurrUser) & "')"
                            strCmnd = New OleDbCommand(sSql, VJDBConn)
                            strCmnd.Transaction = tran
                            _RecordCount = strCmnd.ExecuteNonQuery

                            ' @@IDENTITY returns the last identity value created on this
                            ' connection. It is read straight after the header insert and before
                            ' any item insert, so it is this header's key, which the items then
                            ' store in RENTL_ID.
                            strCmd_GetId = New OleDbCommand("SELECT @@IDENTITY", VJDBConn)
                            strCmd_GetId.Transaction = tran

                            _rentalID = CInt(strCmd_GetId.ExecuteScalar())

                            strTagInput = NullHelper(dset.Tables(0).Rows(i).Item("TAG_NO"))
                            strItemTag = strTagInput.Split("/"c)
                            strRentalCat = NullHelper(dset.Tables(0).Rows(i).Item("RENTAL_TYPES"))
                            strItemType = strRentalCat.Split("/"c)
                            strCostInput = NullHelper(dset.Tables(0).Rows(i).Item("COST_PRICE"))
                            strCostPrice = strCostInput.Split("/"c)
                            strIncomeInput = NullHelper(dset.Tables(0).Rows(i).Item("TOTAL_INCOME"))
                            strIncome = strIncomeInput.Split("/"c)

                            ' Relies on the analysis having made the four lists equal in length
                            ' and the prices numeric. Otherwise the indexing or CDbl throws, and
                            ' the Catch below rolls back every row written so far. Each item
                            ' starts with ITEM_STATUS TRUE and ITEM_RENTL_STATUS IN.
                            For j = 0 To strItemTag.Length - 1
                                sSql = "INSERT INTO VJ_RENTAL_ITEMS (TITLE, RENTL_ID, ITEM_REF, ITEM_TYPE, ITEM_COST, TOTAL_INCOME, " & _
                                        "ITEM_STATUS, ITEM_RENTL_STATUS) " & _
                                      " VALUES ('" & _
                                      Trim(SubMain.strQuote(dset.Tables(0).Rows(i).Item("TITLE"))) & "', " & _
                                      _rentalID & ", '" & _
                                      SubMain.strQuote(Trim(strItemTag(j).ToString)) & "', '" & _
                                      SubMain.strQuote(Trim(strItemType(j).ToString)) & "', " & _
                                      CDbl(Trim(strCostPrice(j).ToString)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , " & _
                                      CDbl(Trim(strIncome(j).ToString)).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", TRUE,'IN')"
                                strCmnd = New OleDbCommand(sSql, VJDBConn)
                                strCmnd.Transaction = tran
                                _RecordCount = strCmnd.ExecuteNonQuery
                            Next
                        End If
                        pgbarProgress.Value = i
                    Next
                    ' Committing only after the last row keeps the sheet all-or-nothing. Disabling
                    ' the button afterwards stops the same sheet from being imported twice from
                    ' this form.
                    tran.Commit()
                    lblProcess.Visible = False
                    pgbarProgress.Value = i
                    lblProgress.Text = "Import Completed successfully!"
                    cmdImport.Enabled = False
                Catch ex As Exception
                    ' Undoes every header and item insert of this run before reporting the error.
                    tran.Rollback()
                    SubMain.AppErrors("Unable to process database transaction (Errors Importing Rentals): " & ex.Message, ex.Source.ToString, "Saving Balance Adjustment", Me.Name.ToString)
                End Try
            End If
        Catch ex As Exception
            ' Reached for failures outside the transaction, such as the workbook failing to open
            ' or load.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Importing Data", Me.Name.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles one Import click. It zeroes ErrCount so only this analysis counts, then imports only
    ''' when the analysis found nothing. Analysis problems show up in the report box and leave the
    ''' database untouched.
    ''' </summary>
    Private Sub RunAnalysisAndImport()
        SubMain.WaitCursor()
        Try
            ErrCount = 0
            AnalyzeData()
            If ErrCount = 0 Then
                Import()
            Else
                lblProgress.Text = "Cannot Import!"
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Performing Data Analysis And Import", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        RunAnalysisAndImport()
    End Sub

    ''' <summary>
    ''' Toggles the form between the 432-pixel height, which shows the report, and the 176-pixel
    ''' height, which hides it, and swaps the arrow image to match. Visual Basic lets the handler
    ''' omit the event parameters it does not use.
    ''' </summary>
    Private Sub cmdViewReport_Click() Handles cmdViewReport.Click
        If Me.Size.Height < 432 Then
            Me.Size = New Size(475, 432)
            cmdViewReport.NormalImage = Me.imgUp.Image
        Else
            Me.Size = New Size(475, 176)
            cmdViewReport.NormalImage = Me.imgDown.Image
        End If
    End Sub

End Class
