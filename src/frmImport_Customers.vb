' Imports customer records from a fixed spreadsheet template into the VJ_CUSTOMERS table in two
' passes. Clicking import runs AnalyzeData first. It reads every sheet row through the Jet OLE DB
' provider and checks required fields, allowed values, plan names and duplicates against the
' shared VJDBConn connection. It counts problems in ErrCount and builds a numbered text report.
' Import runs only when ErrCount is still zero: it rereads the same sheet and inserts every row
' inside one transaction on VJDBConn, so either all rows are stored or none are.
Option Explicit On
Imports System.Data.OleDb

Public Class frmImport_Customers
    ''' <summary>
    ''' Running count of problems found by the last analysis pass. AnalyzeData resets it to zero and
    ''' RunAnalysisAndImport reads it to decide whether Import may run, so analysis must always come
    ''' first.
    ''' </summary>
    Dim ErrCount As Integer

    Private Sub frmImport_Customers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        'Set The Color Scheme...
        SetColourScheme()
    End Sub

#Region "Set Colour Scheme"
    'Code to set the form according to the user defined colour scheme...
    Friend Sub SetColourScheme()
        ' Any failure while reading the config or parsing a colour string lands in the Catch and
        ' is passed to AppErrors. Colours already applied before the failure stay in place, and
        ' the form still opens.
        Try
            'Create an instance of the config settings class...
            Dim ConfigReader As New clsConfigSettingClass
            ' Settings are read from a config file in the application's startup folder; each MyGet
            ' call below passes one key name.
            ConfigReader.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'If the colour scheme is enabled then...
            If ConfigReader.MyGet("EnableColourScheme") = "TRUE" Then
                'Set the toolbar scheme..
                If ConfigReader.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml accepts HTML colour notation such as "#RRGGBB" or a named colour,
                    ' so the toolbar colour must be stored in that form.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("ToolbarColour"))
                Else
                    ' With the toolbar flag off, the toolbar goes back to its default background
                    ' while the rest of the scheme still applies.
                    CommandBar1.CustomBackground = False
                End If

                'Set the forecolour...
                Dim ctl As Control
                ' Only the panel's direct child controls are recoloured because Controls is not
                ' recursive; controls nested inside a child container keep their own fore colour.
                For Each ctl In BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("FontColour"))
                Next

                ' Selects one of four gradient directions, each built from the StartColour and
                ' EndColour keys. Any other BlendDir value matches no Case and leaves the panel's
                ' existing blend in place.
                Select Case ConfigReader.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigReader.MyGet("EndColour")))
                End Select

                ' Repaints straight away so the new colours show without waiting for the next
                ' paint cycle.
                Me.Refresh()

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region

    Private Sub frmImport_Customers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Checks that a plan name from the sheet exists in VJ_CONTRACT_PLANS. A Nothing or empty name
    ''' counts as valid, which makes the plan column optional. It is called only during analysis,
    ''' before any transaction is open on VJDBConn, so the command needs no Transaction.
    ''' </summary>
    Private Function IsPlanIDValid(ByRef PlanName As String) As Boolean
        ' VB treats a Nothing string as equal to "", so the comparison does not fail when PlanName
        ' is Nothing, even though Or evaluates both sides.
        If IsNothing(PlanName) Or PlanName = "" Then Return True

        Dim PlanCheck As String
        Dim CheckCommand As New OleDbCommand("Select PLAN_NAME From VJ_CONTRACT_PLANS " & _
        "Where PLAN_NAME = ?", VJDBConn)
        CheckCommand.Parameters.Add(New OleDbParameter("PLAN_NAME", PlanName))

        ' ExecuteScalar returns the first column of the first row, or Nothing when no plan
        ' matches. A Nothing result makes the test below return False.
        PlanCheck = CheckCommand.ExecuteScalar
        If IsNothing(PlanCheck) Or PlanCheck = "" Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Looks up the numeric PLAN_ID for a plan name during Import; an empty name gives 0. The
    ''' command is enlisted in the caller's transaction because OleDb refuses to run a command on a
    ''' connection with a pending local transaction unless that transaction is assigned to it.
    ''' </summary>
    Private Function GetPlanID(ByRef PlanName As String, ByRef MyTrans As OleDbTransaction) As Integer
        If IsNothing(PlanName) Or PlanName = "" Then Return 0

        Dim PlanCheck As Integer
        Dim CheckCommand As New OleDbCommand("Select PLAN_ID From VJ_CONTRACT_PLANS " & _
        "Where PLAN_NAME = ?", VJDBConn)
        CheckCommand.Parameters.Add(New OleDbParameter("PLAN_NAME", PlanName))
        CheckCommand.Transaction = MyTrans

        ' With no matching plan, ExecuteScalar returns Nothing, which VB converts to 0. That is
        ' the same value returned for an empty name.
        PlanCheck = CheckCommand.ExecuteScalar
        Return PlanCheck

    End Function

    ''' <summary>
    ''' Reports whether a customer already exists, either by the same first name and surname pair or
    ''' by the same ID number; either match is enough. It runs before the import transaction begins,
    ''' so no Transaction is set.
    ''' </summary>
    Private Function DoesCustExist(ByRef FirstName As String, ByRef SurName As String, ByRef ID As String) As Boolean
        Dim SearchSsql As String
        ' The placeholders are positional: OleDb binds the three parameters below in the order
        ' they are added, not by name, so their order must follow the ? marks.
        SearchSsql = "SELECT CUST_REF FROM VJ_CUSTOMERS WHERE ((CUST_NAME = ?) AND (CUST_SURNAME = ?))  OR (CUST_ID_NO = ?) "
        Dim CmdSearch As New OleDbCommand(SearchSsql, VJDBConn)
        ' TextOrEmpty turns Nothing into an empty string so each placeholder receives a string
        ' value.
        CmdSearch.Parameters.Add(New OleDbParameter("CUST_NAME", TextOrEmpty(FirstName)))
        CmdSearch.Parameters.Add(New OleDbParameter("CUST_SURNAME", TextOrEmpty(SurName)))
        CmdSearch.Parameters.Add(New OleDbParameter("CUST_ID_NO", TextOrEmpty(ID)))
        Dim strTempResults As String
        ' ExecuteScalar gives the first matching CUST_REF, or Nothing when no row matches. A
        ' Nothing string compares equal to "" in VB, so no match returns False.
        strTempResults = CmdSearch.ExecuteScalar
        If strTempResults = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Turns Nothing into an empty string and passes every other value through unchanged, including
    ''' whitespace. It is used for query parameters and insert values.
    ''' </summary>
    Private Function TextOrEmpty(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value
    End Function

    ''' <summary>
    ''' First pass over the sheet. It validates every row without writing anything and builds a
    ''' numbered problem report in a StringBuilder. Each problem increments ErrCount and prefixes
    ''' its line with the new count, so two problems read "1&gt;..." then "2&gt;...". The report
    ''' goes to tbxErrors and the count stays in ErrCount for RunAnalysisAndImport.
    ''' </summary>
    Private Sub AnalyzeData()
        WaitCursor()
        Dim objConn As New System.Data.OleDb.OleDbConnection
        ' Reset here so problems counted on an earlier click do not block a corrected sheet.
        ErrCount = 0
        Try
            Dim sb As New System.Text.StringBuilder
            sb.Append("Video Junky: Import Customers Analysis")
            sb.Append(ControlChars.NewLine)
            sb.Append(ControlChars.NewLine)
            lblProgress.Text = "Analyzing Data..."
            Me.Refresh()

            Dim AppStartPath As String
            AppStartPath = GetConSet(1)
            ' The workbook path is fixed: a template under Database\Templates beneath the folder
            ' returned by GetConSet(1). HDR=Yes makes the first sheet row supply the column names
            ' used by Item below. IMEX=1 tells the Jet provider to read mixed-type columns as
            ' text.
            objConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
              "Data Source=" & AppStartPath & "\Database\Templates\CUSTOMERS.xls;" & _
              "Extended Properties=" & Chr(34) & "Excel 8.0" & ";" & _
              "HDR=Yes;IMEX=1" & Chr(34)
            objConn.Open()

            pgbarProgress.Value = 0

            'Declare a new sql statement befor filling the data set with the data from the excel file...
            Dim sSql As String
            ' The $ suffix names the worksheet. Rows with a null CUST_NAME are dropped by the
            ' query, which also skips blank rows at the end of the sheet.
            sSql = "SELECT * " & _
              "FROM [VJ_CUSTOMERS$] WHERE CUST_NAME IS NOT NULL"

            'Create an OleDbDataAdapter to extract the
            'data from the spreadsheet...
            Dim cmd As New System.Data.OleDb.OleDbDataAdapter(sSql, objConn)
            'Create the dataset to contain the resultant table....
            Dim dsData As New DataSet

            'Fill the dataset from the adapter's contents....
            cmd.Fill(dsData)
            Dim count As Integer

            'If the excel sheet contains any records then process them...
            If dsData.Tables(0).Rows.Count > 0 Then
                'Make sure that the progressbar and the progress label are all set to zero...
                lblProcess.Visible = True
                ' The label starts at "0 Of N". Inside the loop it shows the zero-based index, so
                ' 5 rows run from "0 Of 5" to "4 Of 5".
                lblProcess.Text = "0 Of " & dsData.Tables(0).Rows.Count
                lblProcess.Refresh()
                'Set the progress bar maximum to the number of records within the excel sheet...
                pgbarProgress.Maximum = dsData.Tables(0).Rows.Count
                pgbarProgress.Step = 1

                ' Holders for one row's fields. Apart from the name and ID fields, which feed the
                ' messages and the duplicate check, these values are parsed only to prove they
                ' convert; nothing is written in this pass.
                Dim CustName As String
                Dim CustSurname As String
                Dim CustIDNum As String
                Dim CustPhyscalAddress As String
                Dim CustHomeTel As String
                Dim CustWorkTel As String
                Dim CustFaxTel As String
                Dim CustCellTel As String
                Dim CustEmail As String
                Dim CustDOB As Date
                Dim CustJoinDate As Date
                Dim CustPIN As String
                Dim CustType As String
                Dim CustIsCont As Boolean
                Dim PlanName As String
                Dim AccBal As Double
                Dim AccStat As Boolean
                Dim CustNotes As String

                'Populate all the variables with the record contents...
                For count = 0 To dsData.Tables(0).Rows.Count - 1
                    lblProcess.Text = count & " Of " & dsData.Tables(0).Rows.Count
                    lblProcess.Refresh()
                    pgbarProgress.Value = count

                    'Set up an error catching system...
                    If NullHelper(dsData.Tables(0).Rows(count).Item("CUST_NAME")) <> "" Then
                        CustName = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_NAME"))
                        ' Surname and ID are cleared for each row, so a missing value gives "" in
                        ' the messages and the duplicate search instead of the previous row's
                        ' value.
                        CustSurname = ""
                        CustIDNum = ""
                        If NullHelper(dsData.Tables(0).Rows(count).Item("CUST_SURNAME")) = "" Then
                            ErrCount = ErrCount + 1
                            ' Report lines identify the row by customer name because the sheet row
                            ' number is not tracked.
                            sb.Append(ErrCount & ">First Name: " & CustName & " - Surname missing")
                            sb.Append(ControlChars.NewLine)
                        Else
                            CustSurname = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_SURNAME"))
                        End If

                        If NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ID_NO")) = "" Then
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">First Name: " & CustName & " " & CustSurname & " - ID Number Missing")
                            sb.Append(ControlChars.NewLine)
                        Else
                            CustIDNum = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ID_NO"))
                        End If

                        'Check for duplicate records...
                        If DoesCustExist(CustName, CustSurname, CustIDNum) = True Then
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">First Name: " & CustName & " " & CustSurname & " - This customer already exists")
                            sb.Append(ControlChars.NewLine)
                        End If

                        If NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ADDRESS")) = "" Then
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">First Name: " & CustName & " " & CustSurname & " - Customer address Missing")
                            sb.Append(ControlChars.NewLine)
                        Else
                            CustPhyscalAddress = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ADDRESS"))
                        End If

                        CustHomeTel = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_HOME_TEL"))

                        CustCellTel = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_CELL_TEL"))

                        CustFaxTel = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_FAX_TEL"))

                        CustWorkTel = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_OFF_NO"))

                        CustEmail = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_EMAIL"))

                        ' A DOB that IsDate rejects is not reported here; Import leaves CUST_DOB
                        ' out of the insert for such a row. Join dates below follow the same rule.
                        If IsDate(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_DOB"))) = True Then
                            CustDOB = CDate(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_DOB")))
                        End If

                        If IsDate(NullHelper(dsData.Tables(0).Rows(count).Item("JOIN_DTE"))) = True Then
                            CustJoinDate = CDate(NullHelper(dsData.Tables(0).Rows(count).Item("JOIN_DTE")))
                        End If

                        CustPIN = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_PIN"))

                        CustType = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_TYPE"))

                        ' CONTRCT_CUST must be YES or NO in any letter case, and blank is an error
                        ' too. Trim is used only for the blank check; the comparisons use the
                        ' untrimmed text. So " yes" with a leading space is reported as invalid
                        ' here, while Import trims before comparing.
                        If Trim(NullHelper(dsData.Tables(0).Rows(count).Item("CONTRCT_CUST"))) <> "" Then
                            If UCase(NullHelper(dsData.Tables(0).Rows(count).Item("CONTRCT_CUST"))) = "YES" Then
                                CustIsCont = True
                            ElseIf UCase(NullHelper(dsData.Tables(0).Rows(count).Item("CONTRCT_CUST"))) = "NO" Then
                                CustIsCont = False
                            Else
                                ErrCount = ErrCount + 1
                                sb.Append(ErrCount & ">Name: " & CustName & " " & CustSurname & " - The CONTRCT_CUST field is invalid.")
                                sb.Append(ControlChars.NewLine)
                            End If
                        Else
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">Name: " & CustName & " " & CustSurname & " - The CONTRCT_CUST field is invalid.")
                            sb.Append(ControlChars.NewLine)
                        End If

                        PlanName = NullHelper(dsData.Tables(0).Rows(count).Item("PLAN_NAME"))
                        ' The name is trimmed before the lookup, matching the trimmed name that
                        ' Import passes to GetPlanID. A blank plan name passes because
                        ' IsPlanIDValid accepts empty names.
                        If IsPlanIDValid(Trim(PlanName)) = False Then
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">First Name: " & CustName & " " & CustSurname & " - The plan ID you have entered does not exist in the database.")
                            sb.Append(ControlChars.NewLine)
                        End If

                        ' ACC_BAL must pass IsNumeric here because Import converts it with CDbl
                        ' without checking. A blank balance fails IsNumeric and is reported.
                        If IsNumeric(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_BAL"))) Then
                            AccBal = CDbl(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_BAL")))
                        Else
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">Name: " & CustName & " " & CustSurname & " - This customer's balance is invalid (not numeric).")
                            sb.Append(ControlChars.NewLine)
                        End If

                        ' ACC_STATUS follows the same rule as CONTRCT_CUST: ACTIVE or INACTIVE in
                        ' any case, never blank, compared untrimmed.
                        If Trim(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_STATUS"))) <> "" Then
                            If UCase(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_STATUS"))) = "ACTIVE" Then
                                AccStat = True
                            ElseIf UCase(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_STATUS"))) = "INACTIVE" Then
                                AccStat = False
                            Else
                                ErrCount = ErrCount + 1
                                sb.Append(ErrCount & ">Name: " & CustName & " " & CustSurname & " - The ACC_STATUS field is invalid.")
                                sb.Append(ControlChars.NewLine)
                            End If
                        Else
                            ErrCount = ErrCount + 1
                            sb.Append(ErrCount & ">Name: " & CustName & " " & CustSurname & " - The ACC_STATUS field is invalid.")
                            sb.Append(ControlChars.NewLine)
                        End If

                        CustNotes = NullHelper(dsData.Tables(0).Rows(count).Item("CUST_COMMENTS"))

                        pgbarProgress.Value = count
                    End If

                Next count

                lblProcess.Visible = False
                ' After the For loop, count equals the row count, which is the bar's Maximum, so
                ' this shows a full bar just before it is reset to zero below.
                pgbarProgress.Value = count
                lblProgress.Text = "Analysis Complete..."
            End If

            pgbarProgress.Value = 0

            'Display the report on the user interface, if no errors then skip this...
            If ErrCount = 0 Then
                ' With no errors the form keeps its current size and tbxErrors shows only the
                ' success text.
                tbxErrors.Text = "The data format is valid!"
            Else
                tbxErrors.Text = sb.ToString
                ' Expands the window to the 432-pixel report height and shows the up image. This
                ' is the same state cmdViewReport_Click produces, so the next click there
                ' collapses the pane.
                Me.Size = New Size(475, 432)
                cmdViewReport.NormalImage = imgUp.Image
            End If
            sb = Nothing

        Catch Ex As Exception
            ' Counting the exception as an error stops RunAnalysisAndImport from importing when
            ' the sheet could not be read or a lookup failed.
            ErrCount = ErrCount + 1
            AppErrors(Ex.Message, Ex.Source.ToString, "Performing Data Analysis", Me.Name.ToString)
        Finally
            ' Closes only the workbook connection; VJDBConn is not touched here and is used again
            ' by Import.
            objConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Second pass: it rereads the same sheet and inserts one VJ_CUSTOMERS row for each named sheet
    ''' row, all inside a single transaction on VJDBConn. It does no validation of its own and
    ''' relies on AnalyzeData having passed. Any exception inside the loop, such as CDbl failing on
    ''' a bad balance, rolls back every insert made so far. Each row uses one of four INSERT shapes,
    ''' chosen by which of the two dates are present.
    ''' </summary>
    Private Sub Import()
        WaitCursor()
        Dim objConn As New System.Data.OleDb.OleDbConnection
        Try
            lblProgress.Text = "Importing Data..."
            Me.Refresh()

            Dim AppStartPath As String
            AppStartPath = GetConSet(1)
            objConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
              "Data Source=" & AppStartPath & "\Database\Templates\CUSTOMERS.xls;" & _
              "Extended Properties=" & Chr(34) & "Excel 8.0" & ";" & _
              "HDR=Yes;IMEX=1" & Chr(34)
            ' Only the workbook is opened here; the inserts go through VJDBConn instead.
            objConn.Open()

            pgbarProgress.Value = 0

            'Declare a new sql statement befor filling the data set with the data from the excel file...
            Dim sSql As String
            sSql = "SELECT * " & _
              "FROM [VJ_CUSTOMERS$] WHERE CUST_NAME IS NOT NULL"

            'Create an OleDbDataAdapter to extract the
            'data from the spreadsheet...
            Dim cmd As New System.Data.OleDb.OleDbDataAdapter(sSql, objConn)
            'Create the dataset to contain the resultant table....
            Dim dsData As New DataSet

            'Fill the dataset from the adapter's contents....
            cmd.Fill(dsData)
            Dim count As Integer

            'If the excel sheet contains any records then process them...
            If dsData.Tables(0).Rows.Count > 0 Then
                'Make sure that the progressbar and the progress label are all set to zero...
                lblProcess.Visible = True
                lblProcess.Text = "0 Of " & dsData.Tables(0).Rows.Count
                lblProcess.Refresh()

                'Declare a transaction save point for the batch data import...
                Dim CustomerTrans As OleDbTransaction = VJDBConn.BeginTransaction()

                ' This inner Try owns the transaction: Commit after the whole loop succeeds,
                ' Rollback on any failure, so a partial batch is never kept.
                Try
                    'Set the progress bar maximum to the number of records within the excel sheet...
                    pgbarProgress.Maximum = dsData.Tables(0).Rows.Count
                    pgbarProgress.Step = 1

                    Dim CustName As String
                    Dim CustSurname As String
                    Dim CustIDNum As String
                    Dim CustPhyscalAddress As String
                    Dim CustHomeTel As String
                    Dim CustWorkTel As String
                    Dim CustFaxTel As String
                    Dim CustCellTel As String
                    Dim CustEmail As String
                    ' Dates are held as strings here: the result of CDate is converted to text in
                    ' the current culture, and Nothing marks a missing date for the branch below.
                    Dim CustDOB As String
                    Dim CustJoinDate As String
                    Dim CustPIN As String
                    Dim CustType As String
                    Dim CustIsCont As Boolean
                    Dim PlanName As String
                    Dim AccBal As Double
                    Dim AccStat As Boolean
                    Dim CustNotes As String

                    'Populate all the variables with the record contents...
                    For count = 0 To dsData.Tables(0).Rows.Count - 1
                        lblProcess.Text = count & " Of " & dsData.Tables(0).Rows.Count
                        lblProcess.Refresh()
                        pgbarProgress.Value = count

                        If NullHelper(dsData.Tables(0).Rows(count).Item("CUST_NAME")) <> "" Then
                            ' TextOrEmpty turns any Nothing into "" so the insert stores empty
                            ' text rather than receiving a parameter without a value.
                            CustName = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_NAME")))

                            CustSurname = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_SURNAME")))

                            CustIDNum = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ID_NO")))

                            CustPhyscalAddress = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_ADDRESS")))

                            CustHomeTel = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_HOME_TEL")))

                            CustCellTel = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_CELL_TEL")))

                            CustFaxTel = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_FAX_TEL")))

                            CustWorkTel = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_OFF_NO")))

                            CustEmail = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_EMAIL")))

                            ' Reset for each row because the variables are declared outside the
                            ' loop; without this, a row with no date would reuse the previous
                            ' row's date.
                            CustDOB = Nothing
                            CustJoinDate = Nothing

                            If IsDate(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_DOB"))) = True Then
                                CustDOB = CDate(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_DOB")))
                            End If

                            If IsDate(NullHelper(dsData.Tables(0).Rows(count).Item("JOIN_DTE"))) = True Then
                                CustJoinDate = CDate(NullHelper(dsData.Tables(0).Rows(count).Item("JOIN_DTE")))
                            End If

                            CustPIN = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_PIN")))

                            CustType = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_TYPE")))

                            ' Trimmed before comparing, unlike the analysis check. Analysis has
                            ' already required YES or NO, so one of these branches matches for a
                            ' row that passed.
                            If UCase(Trim(NullHelper(dsData.Tables(0).Rows(count).Item("CONTRCT_CUST")))) = "YES" Then
                                CustIsCont = True
                            ElseIf UCase(Trim(NullHelper(dsData.Tables(0).Rows(count).Item("CONTRCT_CUST")))) = "NO" Then
                                CustIsCont = False
                            End If

                            Dim PlanID As Integer
                            ' Passes the open transaction so the plan lookup can run on VJDBConn
                            ' while the transaction is pending. An empty plan name gives PLAN_ID
                            ' 0.
                            PlanID = GetPlanID(Trim(NullHelper(dsData.Tables(0).Rows(count).Item("PLAN_NAME"))), CustomerTrans)
                            ' There is no IsNumeric check here: a non-numeric balance throws, and
                            ' the inner Catch turns that into a full rollback.
                            AccBal = CDbl(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_BAL")))

                            If UCase(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_STATUS"))) = "ACTIVE" Then
                                AccStat = True
                            ElseIf UCase(NullHelper(dsData.Tables(0).Rows(count).Item("ACC_STATUS"))) = "INACTIVE" Then
                                AccStat = False
                            End If

                            CustNotes = TextOrEmpty(NullHelper(dsData.Tables(0).Rows(count).Item("CUST_COMMENTS")))

                            ' Chooses the INSERT by which dates exist and leaves any absent date
                            ' column out of the statement entirely. With both dates there are 21
                            ' columns, with only one date 20, and with neither 19. Each
                            ' placeholder count matches its column list.
                            If IsNothing(CustDOB) = False Then
                                If IsNothing(CustJoinDate) = False Then
                                    Dim sSqlStatement As String = "INSERT INTO VJ_CUSTOMERS (" & _
                                                "CUST_NAME, " & _
                                                "CUST_SURNAME, " & _
                                                "CUST_ID_NO, " & _
                                                "CUST_ADDRESS, " & _
                                                "CUST_HOME_TEL, " & _
                                                "CUST_CELL_TEL, " & _
                                                "CUST_FAX_TEL, " & _
                                                "CUST_OFF_NO, " & _
                                                "CUST_EMAIL, " & _
                                                "CUST_DOB, " & _
                                                "JOIN_DTE, " & _
                                                "CUST_PIN, " & _
                                                "CUST_TYPE, " & _
                                                "CONTRCT_CUST, " & _
                                                "PC_NAME, " & _
                                                "PLAN_ID, " & _
                                                "ACC_BAL, " & _
                                                "ACC_STATUS, " & _
                                                "CUST_COMMENTS, " & _
                                                "LAST_UPD_DTE, " & _
                                                "LAST_UPD_PSN " & _
                                                ")  VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                                    ' OleDb binds the ? placeholders by position, so the order of
                                    ' Parameters.Add calls must mirror the column list exactly;
                                    ' the names given here are not used for matching.
                                    Dim CmdDoAdjustment As New OleDbCommand(sSqlStatement, VJDBConn)
                                    CmdDoAdjustment.Transaction = CustomerTrans
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_NAME", CustName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_SURNAME", CustSurname))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ID_NO", CustIDNum))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ADDRESS", CustPhyscalAddress))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_HOME_TEL", CustHomeTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_CELL_TEL", CustCellTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_FAX_TEL", CustFaxTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_OFF_NO", CustWorkTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_EMAIL", CustEmail))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_DOB", CustDOB))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("JOIN_DTE", CustJoinDate))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_PIN", CustPIN))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_TYPE", CustType))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CONTRCT_CUST", CustIsCont))
                                    ' Records the name of the machine that ran the import.
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PC_NAME", System.Windows.Forms.SystemInformation.ComputerName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PLAN_ID", PlanID))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_BAL", AccBal))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_STATUS", AccStat))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_COMMENTS", CustNotes))
                                    ' The timestamp is sent as formatted text: day before month, a
                                    ' two-digit year and 24-hour time, so 2:07:09 PM is written as
                                    ' 14:07:09.
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_DTE", Format(Now, "dd/MM/yy HH:mm:ss")))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_PSN", TextOrEmpty(CurrUser)))
                                    ' ExecuteNonQuery raises an exception when an insert fails,
                                    ' which ends the loop and reaches the rollback.
                                    Dim Rows As Int16 = CmdDoAdjustment.ExecuteNonQuery()
                                Else
                                    ' DOB present, join date absent: JOIN_DTE is dropped from both
                                    ' the column list and the parameters, leaving 20 of each.
                                    Dim sSqlStatement As String = "INSERT INTO VJ_CUSTOMERS (" & _
                                                "CUST_NAME, " & _
                                                "CUST_SURNAME, " & _
                                                "CUST_ID_NO, " & _
                                                "CUST_ADDRESS, " & _
                                                "CUST_HOME_TEL, " & _
                                                "CUST_CELL_TEL, " & _
                                                "CUST_FAX_TEL, " & _
                                                "CUST_OFF_NO, " & _
                                                "CUST_EMAIL, " & _
                                                "CUST_DOB, " & _
                                                "CUST_PIN, " & _
                                                "CUST_TYPE, " & _
                                                "CONTRCT_CUST, " & _
                                                "PC_NAME, " & _
                                                "PLAN_ID, " & _
                                                "ACC_BAL, " & _
                                                "ACC_STATUS, " & _
                                                "CUST_COMMENTS, " & _
                                                "LAST_UPD_DTE, " & _
                                                "LAST_UPD_PSN " & _
                                                ")  VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                                    Dim CmdDoAdjustment As New OleDbCommand(sSqlStatement, VJDBConn)
                                    CmdDoAdjustment.Transaction = CustomerTrans
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_NAME", CustName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_SURNAME", CustSurname))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ID_NO", CustIDNum))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ADDRESS", CustPhyscalAddress))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_HOME_TEL", CustHomeTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_CELL_TEL", CustCellTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_FAX_TEL", CustFaxTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_OFF_NO", CustWorkTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_EMAIL", CustEmail))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_DOB", CustDOB))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_PIN", CustPIN))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_TYPE", CustType))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CONTRCT_CUST", CustIsCont))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PC_NAME", System.Windows.Forms.SystemInformation.ComputerName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PLAN_ID", PlanID))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_BAL", AccBal))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_STATUS", AccStat))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_COMMENTS", CustNotes))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_DTE", Format(Now, "dd/MM/yy HH:mm:ss")))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_PSN", TextOrEmpty(CurrUser)))
                                    Dim Rows As Int16 = CmdDoAdjustment.ExecuteNonQuery()
                                End If
                            Else
                                If IsNothing(CustJoinDate) = False Then
                                    ' Join date present, DOB absent: CUST_DOB is dropped, leaving
                                    ' 20 columns and 20 parameters.
                                    Dim sSqlStatement As String = "INSERT INTO VJ_CUSTOMERS (" & _
                                                "CUST_NAME, " & _
                                                "CUST_SURNAME, " & _
                                                "CUST_ID_NO, " & _
                                                "CUST_ADDRESS, " & _
                                                "CUST_HOME_TEL, " & _
                                                "CUST_CELL_TEL, " & _
                                                "CUST_FAX_TEL, " & _
                                                "CUST_OFF_NO, " & _
                                                "CUST_EMAIL, " & _
                                                " JOIN_DTE, " & _
                                                "CUST_PIN, " & _
                                                "CUST_TYPE, " & _
                                                "CONTRCT_CUST, " & _
                                                "PC_NAME, " & _
                                                "PLAN_ID, " & _
                                                "ACC_BAL, " & _
                                                "ACC_STATUS, " & _
                                                "CUST_COMMENTS, " & _
                                                "LAST_UPD_DTE, " & _
                                                "LAST_UPD_PSN " & _
                                                ")  VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                                    Dim CmdDoAdjustment As New OleDbCommand(sSqlStatement, VJDBConn)
                                    CmdDoAdjustment.Transaction = CustomerTrans
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_NAME", CustName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_SURNAME", CustSurname))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ID_NO", CustIDNum))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ADDRESS", CustPhyscalAddress))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_HOME_TEL", CustHomeTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_CELL_TEL", CustCellTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_FAX_TEL", CustFaxTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_OFF_NO", CustWorkTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_EMAIL", CustEmail))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("JOIN_DTE", CustJoinDate))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_PIN", CustPIN))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_TYPE", CustType))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CONTRCT_CUST", CustIsCont))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PC_NAME", System.Windows.Forms.SystemInformation.ComputerName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PLAN_ID", PlanID))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_BAL", AccBal))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_STATUS", AccStat))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_COMMENTS", CustNotes))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_DTE", Format(Now, "dd/MM/yy HH:mm:ss")))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_PSN", TextOrEmpty(CurrUser)))
                                    Dim Rows As Int16 = CmdDoAdjustment.ExecuteNonQuery()
                                Else
                                    ' Neither date present: both date columns are dropped, leaving
                                    ' 19 columns and 19 parameters.
                                    Dim sSqlStatement As String = "INSERT INTO VJ_CUSTOMERS (" & _
                                                "CUST_NAME, " & _
                                                "CUST_SURNAME, " & _
                                                "CUST_ID_NO, " & _
                                                "CUST_ADDRESS, " & _
                                                "CUST_HOME_TEL, " & _
                                                "CUST_CELL_TEL, " & _
                                                "CUST_FAX_TEL, " & _
                                                "CUST_OFF_NO, " & _
                                                "CUST_EMAIL, " & _
                                                " CUST_PIN, " & _
                                                "CUST_TYPE, " & _
                                                "CONTRCT_CUST, " & _
                                                "PC_NAME, " & _
                                                "PLAN_ID, " & _
                                                "ACC_BAL, " & _
                                                "ACC_STATUS, " & _
                                                "CUST_COMMENTS, " & _
                                                "LAST_UPD_DTE, " & _
                                                "LAST_UPD_PSN " & _
                                                ")  VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                                    Dim CmdDoAdjustment As New OleDbCommand(sSqlStatement, VJDBConn)
                                    CmdDoAdjustment.Transaction = CustomerTrans
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_NAME", CustName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_SURNAME", CustSurname))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ID_NO", CustIDNum))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_ADDRESS", CustPhyscalAddress))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_HOME_TEL", CustHomeTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_CELL_TEL", CustCellTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_FAX_TEL", CustFaxTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_OFF_NO", CustWorkTel))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_EMAIL", CustEmail))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_PIN", CustPIN))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_TYPE", CustType))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CONTRCT_CUST", CustIsCont))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PC_NAME", System.Windows.Forms.SystemInformation.ComputerName))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("PLAN_ID", PlanID))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_BAL", AccBal))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("ACC_STATUS", AccStat))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("CUST_COMMENTS", CustNotes))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_DTE", Format(Now, "dd/MM/yy HH:mm:ss")))
                                    CmdDoAdjustment.Parameters.Add(New OleDbParameter("LAST_UPD_PSN", TextOrEmpty(CurrUser)))
                                    Dim Rows As Int16 = CmdDoAdjustment.ExecuteNonQuery()
                                End If
                            End If
                            pgbarProgress.Value = count
                        End If
                    Next
                    ' Reached only after every row has been inserted, so the whole batch becomes
                    ' permanent in one step.
                    CustomerTrans.Commit()
                    lblProcess.Visible = False
                    pgbarProgress.Value = count
                    lblProgress.Text = "Import Completed successfully!"
                    ' The import button is disabled after success so the same sheet cannot be
                    ' inserted a second time from this form instance.
                    cmdImport.Enabled = False
                Catch Ex As Exception
                    'Roll the transaction back...
                    CustomerTrans.Rollback()
                    ' The rollback happens before reporting, so no imported rows remain whatever
                    ' AppErrors then does.
                    AppErrors("Unable to process database transaction (Errors Importing Customers): " & Ex.Message, Ex.Source.ToString, "Saving Balance Adjustment", Me.Name.ToString)
                End Try
            End If

        Catch Ex As Exception
            ' Catches failures outside the transaction block, such as the workbook failing to open
            ' or the transaction failing to start; no row has been inserted at that point.
            AppErrors(Ex.Message, Ex.Source.ToString, "Importing Data", Me.Name.ToString)
        Finally
            objConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the two passes in order. ErrCount, set by AnalyzeData, is the only signal passed
    ''' between them, so the import runs only when the analysis found no problems and did not throw.
    ''' </summary>
    Private Sub RunAnalysisAndImport()
        WaitCursor()
        Try
            'Run the analysis for the errors first...
            AnalyzeData()

            'IF the error count is zero then you can start and import the data...
            If ErrCount = 0 Then
                'Start the import...
                Import()
            Else
                ' The detailed report is already in tbxErrors from AnalyzeData; this label only
                ' shows the outcome.
                lblProgress.Text = "Cannot Import!"
            End If

        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Running Analysis And Import", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ' Every import click repeats the analysis, so a sheet edited after an earlier failed run
        ' is checked again before anything is written.
        RunAnalysisAndImport()
    End Sub

    ''' <summary>
    ''' Toggles the report pane by resizing the form. Below 432 pixels high it expands to 475x432
    ''' with the up image; otherwise it collapses to 475x176 with the down image. AnalyzeData uses
    ''' the same expanded size when it finds errors.
    ''' </summary>
    Private Sub cmdViewReport_Click() Handles cmdViewReport.Click
        If Me.Size.Height < 432 Then
            Me.Size = New Size(475, 432)
            cmdViewReport.NormalImage = imgUp.Image
        Else
            Me.Size = New Size(475, 176)
            cmdViewReport.NormalImage = imgDown.Image
        End If
    End Sub
End Class
