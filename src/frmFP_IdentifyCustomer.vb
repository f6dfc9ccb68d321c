' Identifies a customer by fingerprint and, for a new rental, opens the rental form filled with
' that customer's details. On load the form applies the colour scheme, wraps the GrFingerX control
' in a Util object and applies reader settings from a separate config file. On close it clears the
' main form's open flag and finalizes the reader. Plugging in a sensor starts capture. Each
' acquired image is stored, displayed, turned into a template and identified, and a positive
' result is an FP_ID that LoadTransaction maps to CUST_REF in the fingerprint database before
' reading the customer from the main database.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Public Class frmFP_IdentifyCustomer

    ''' <summary>
    ''' Set by the caller before the form is used. LoadTransaction acts only when it equals
    ''' "NewRental_Trans", so any other value leaves a match with no transaction opened.
    ''' </summary>
    Friend TransType As String

    ''' <summary>
    ''' Created in IntializeReader and shared by every reader method below. If that creation fails
    ''' it stays Nothing, so later calls through it throw.
    ''' </summary>
    Dim myUtil As Util

    Private Sub frmFP_IdentifyCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call StyleXP(Me)
        Call SetColourScheme()

        Me.WindowState = FormWindowState.Normal
        ' The register button copies the main menu item's enabled state once, at load. Later
        ' changes to the menu item do not reach this button.
        cmdRegisterPrint.Enabled = MainForm.mnuCust_Register_Fingerprints.Enabled

        ' Reader setup runs before LoadSettings, so the Util wrapper has been given the control
        ' before its identify parameters and display colours are set.
        Call IntializeReader()
        Call LoadSettings()

    End Sub

    Private Sub frmFP_IdentifyCustomer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        MainForm.IdentifyCustDialogisOpen = False

        ' Closing always finalizes the reader, including when cmdRegisterPrint closes the form
        ' after opening the search dialog.
        Call FinalizeReader()

    End Sub

    Friend Sub SetColourScheme()
        Try
            Const AppConfig As String = "Video_Junky.config"
            Dim MySettings As New clsConfigSettingClass
            ' The config file is looked up in Application.StartupPath.
            MySettings.DocumentName = Application.StartupPath & "\" & AppConfig

            ' The comparison is exact and case-sensitive, so only the text "TRUE" turns the scheme
            ' on; "True" leaves the designer colours.
            If MySettings.MyGet("EnableColourScheme") = "TRUE" Then
                If MySettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel1 are recoloured. Controls nested inside a
                ' child keep their colour.
                For Each ctrl As Control In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches no case leaves the current blend unchanged. The
                ' four cases differ only in the BlendStyle passed.
                Select Case MySettings.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If

        Catch ex As Exception
            ' Colour text that FromHtml cannot parse throws, so the remaining scheme steps are
            ' skipped and the failure is reported.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' FP_ID arrives as the Integer match id from IdentifyPrint converted to text, and CInt
    ''' converts it back for the query.
    ''' </summary>
    Private Sub LoadTransaction(ByVal FP_ID As String)

        Call WaitCursor()

        Try

            Dim CustRef As Integer

            'Query DB and retreive the customer reference
            Dim cmdFields As New OleDbCommand("SELECT CUST_REF FROM REG_CUST_INDEX WHERE FP_ID = ?", FPDBconn)
            cmdFields.Parameters.AddWithValue("?", CInt(FP_ID))
            ' OleDb parameters are positional, so the "?" name is ignored and only order binds the
            ' value. ExecuteScalar needs FPDBconn already open. With no matching row it returns
            ' Nothing, which converts to a CustRef of 0.
            CustRef = cmdFields.ExecuteScalar
            Dim SQLSTRING4 As String = "SELECT * FROM VJ_CUSTOMERS WHERE CUST_REF = ?"
            ' Fill opens VJDBConn itself if it is closed and returns it to that state. Only the
            ' first row of the result is used below.
            Dim cmdAdapter As New OleDbDataAdapter(SQLSTRING4, VJDBConn)
            cmdAdapter.SelectCommand.Parameters.AddWithValue("?", CustRef)
            Dim ds As New DataSet
            cmdAdapter.Fill(ds)

            ' With no customer row nothing happens, and the form stays open for another scan.
            If ds.Tables.Item(0).Rows.Count > 0 Then
                Select Case TransType
                    Case "NewRental_Trans"

                        ' An inactive account closes this identify form, which also finalizes the
                        ' reader through the Closing handler.
                        If ds.Tables(0).Rows(0)("ACC_STATUS") = False Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.Close()
                        Else
                            Dim ConSet As String
                            Dim PhotoFileName As String
                            ' Each match assigns a fresh rental form to the shared NewRentalTrans
                            ' variable, replacing any reference already held there.
                            NewRentalTrans = New frmRental_Trans_NewRentout()
                            With NewRentalTrans
                                .MdiParent = MainForm
                                .lblName.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_NAME"))
                                .lblSurname.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_SURNAME"))
                                .lblIDNumber.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_ID_NO"))
                                .lblCellNumber.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_CELL_TEL"))
                                .lblAddress.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                                ' CustRef is set before GetCustDetails so that the call receives
                                ' this customer's reference.
                                .CustRef = ds.Tables(0).Rows(0).Item("CUST_REF")
                                ' DateAdd keeps the time of day. For example, a match at 14:00
                                ' gives a return date of 14:00 on the next day.
                                .dtpReturnDate.Value = VB.DateAdd(VB.DateInterval.Day, 1, VB.Now)
                                Call .CalcTotals()
                                Call .AssignTaxValue()
                                .GetCustDetails(.CustRef)
                                .LoadRentersList()

                                ConSet = GetConSet(1)
                                PhotoFileName = NullHelper(ds.Tables(0).Rows(0).Item("CUST_PHOTO"))
                                ' The GetConSet(1) prefix is joined directly to CUST_PHOTO with no
                                ' separator added, so the prefix has to end with one. If that file
                                ' is missing, the image file named by GetConSet("13") is shown
                                ' instead.
                                If Not IO.File.Exists(ConSet & PhotoFileName) Then
                                    ' The bytes go into a MemoryStream that is left open.
                                    ' Image.FromStream needs its stream for the whole life of the
                                    ' image, so disposing it here would break later drawing.
                                    .picCustPhoto.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(GetConSet("13"))))
                                Else
                                    .LoadUnlockedPhoto(ConSet & PhotoFileName)
                                End If

                                ' This identify form is not closed for an active account, so it
                                ' stays ready for the next customer once IdentifyPrint resets its
                                ' prompt.
                                .Show()
                            End With
                        End If
                End Select

            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source, "Loading Transaction", Me.Name)

        Finally
            ' Any failure above is reported, and the cursor is still restored here.
            Call RestoreCursor()
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exceptions are discarded without a report. When it succeeds, this form closes and finalizes
    ''' the reader while the search dialog stays open in registration mode.
    ''' </summary>
    Private Sub cmdRegisterPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegisterPrint.Click
        Try
            Dim NewDialog As New frmFindCustomer
            With NewDialog
                .TransType = "Register_Fingerprints"
                .MdiParent = MainForm
                .Show()
            End With
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike cmdRegisterPrint, this keeps the identify form and its reader open alongside the
    ''' search dialog, which runs in new-rental mode.
    ''' </summary>
    Private Sub cmdSerchEngine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSerchEngine.Click
        Try
            Dim NewDialog As New frmFindCustomer
            With NewDialog
                .TransType = "NewRental_Trans"
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Swaps red and blue in a 24-bit colour. For #112233, masking gives &amp;H112233. Green
    ''' &amp;H2200 stays, &amp;H33 times 65536 gives &amp;H330000, and &amp;H110000 divided by 65536
    ''' gives &amp;H11, so the total is &amp;H332211. The / yields a Double, but the result is exact
    ''' because the masked value is a multiple of 65536.
    ''' </summary>
    Private Function Color2BGR(ByVal color As System.Drawing.Color) As Integer
        Dim rgb As Integer
        rgb = color.ToArgb() And &HFFFFFF
        Color2BGR = ((rgb And &HFF00) + ((rgb And &HFF) * 65536) + ((rgb And &HFF0000) / 65536))
    End Function

    Private Sub LoadSettings()
        Try
            Dim MySettings As New clsConfigSettingClass

            MySettings.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"

            'Settings colours - Must convert from RGB to BGR
            With MySettings
                Dim MinutiaeColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("MinutiaeColor")))
                Dim MinutiaeMatchColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("MinutiaeMatchColor")))
                Dim SegmentsColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("SegmentsColor")))
                Dim SegmentsMatchColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("SegmentsMatchColor")))
                Dim DirectionsColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("DirectionsColor")))
                Dim DirectionsMatchColor As Integer = Color2BGR(System.Drawing.ColorTranslator.FromHtml(MySettings.MyGet("DirectionsMatchColor")))

                ' When a Show flag is false, the colour becomes &H1FFFFFFF, a value above &HFFFFFF
                ' that Color2BGR never returns. CBool accepts "True"/"False" or numeric text.
                ' Anything else throws and skips every later setting, including the identify
                ' parameters.
                If Not CBool(.MyGet("ShowMinutiae")) Then MinutiaeColor = &H1FFFFFFF
                If Not CBool(.MyGet("ShowMinutiaeMatched")) Then MinutiaeMatchColor = &H1FFFFFFF
                If Not CBool(.MyGet("ShowSegments")) Then SegmentsColor = &H1FFFFFFF
                If Not CBool(.MyGet("ShowSegmentsMatched")) Then SegmentsMatchColor = &H1FFFFFFF
                If Not CBool(.MyGet("ShowDirections")) Then DirectionsColor = &H1FFFFFFF
                If Not CBool(.MyGet("ShowDirectionsMatched")) Then DirectionsMatchColor = &H1FFFFFFF

                'set the threshold and rotation max identify parameters
                Me.AxGrFingerXCtrl1.SetIdentifyParameters(CInt(.MyGet("threshhold")), CInt(.MyGet("RotMaxId")), 0)

                Me.AxGrFingerXCtrl1.SetBiometricDisplayColors(MinutiaeColor, MinutiaeMatchColor, SegmentsColor, SegmentsMatchColor, DirectionsColor, DirectionsMatchColor)
            End With
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source.ToString, "Loading Settings", Me.Name.ToString)

        End Try
    End Sub

    Private Sub IntializeReader()
        Try
            Dim Result As Integer

            ' The Util wrapper receives the log list, the picture box and the GrFingerX control,
            ' so its log, display and capture calls act on this form's controls.
            Me.myUtil = New Util(Me.LogList, Me.picFingerprint, Me.AxGrFingerXCtrl1)

            ' A negative result is an error code passed to WriteError. Zero or above counts as
            ' success.
            Result = Me.myUtil.InitializeGrFinger()
            If Result < 0 Then
                Me.myUtil.WriteError(Result)
            Else
                Me.myUtil.WriteLog("**GrFingerX Initialized Successfull**")
            End If
            Exit Sub
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Initializing Fingerprint Reader", Me.Name)

        End Try
    End Sub

    Private Sub FinalizeReader()
        Try
            ' If IntializeReader failed before assigning myUtil, this throws, and the failure is
            ' reported inside the Catch instead of escaping the Closing handler.
            Me.myUtil.FinalizeGrFinger()

        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Finalizing fingerprint Reader", Me.Name)

        End Try
    End Sub

    Private Sub RegisterPrint()
        Dim Id As Integer

        ' Enroll returns the new id, or a negative value on failure. Only the outcome is logged.
        Id = Me.myUtil.Enroll()
        If Id >= 0 Then
            Me.myUtil.WriteLog("Fingerprint enrolled with id = " & Id)
        Else
            Me.myUtil.WriteLog("Error: Fingerprint not enrolled")
        End If
    End Sub

    Private Sub IdentifyPrint()
        Dim Id As Integer
        Dim Score As Integer

        Try
            Score = 0
            ' Identify returns the matched FP_ID above zero, zero for no match, or a negative
            ' error code. Score starts at 0 and is logged as it stands after the call.
            Id = Me.myUtil.Identify(Score)
            If Id > 0 Then
                'Fingerprint found
                lblInstruction.Text = "Match found!"

                Me.myUtil.WriteLog("Fingerprint identified. ID = " & Id & ". Score = " & Score & ".")

                'Print the match
                myUtil.PrintBiometricDisplay(True, 0)

                'load the customer information
                LoadTransaction(Id)

                'clear the box
                Me.picFingerprint.Image = Me.imgAnimation.Image

                ' The prompt is reset after LoadTransaction returns, ready for the next finger
                ' even when the rental form has opened.
                lblInstruction.Text = "Please place your right index finger on the reader."

            ElseIf Id = 0 Then
                'Fingerprint not found
                Me.lblInstruction.Text = "No match found! Please try again."
                Me.myUtil.WriteLog("Fingerprint not Found.")
            Else
                'Error occurred
                myUtil.WriteError(Id)
            End If
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Identifying a Fingerprint", Me.Name)

        End Try
    End Sub

    Private Sub ExtractTemplate()
        Dim Result As Integer

        Try
            Result = Me.myUtil.ExtractTemplate()
            ' Results 0, 1 and 2 are logged quality levels. Any other non-negative result is still
            ' displayed but gets no log line.
            If Result = 0 Then
                Me.myUtil.WriteLog("Template extracted successfully. Bad quality.")
            ElseIf Result = 1 Then
                Me.myUtil.WriteLog("Template extracted successfully. Medium quality.")
            ElseIf Result = 2 Then
                Me.myUtil.WriteLog("Template extracted successfully. High quality.")
            End If

            If Result >= 0 Then
                ' print the template in the control
                myUtil.PrintBiometricDisplay(True, -1)
            Else
                ' an error occurred
                myUtil.WriteError(Result)
            End If
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Extracting the fingerprints template", Me.Name)

        End Try
    End Sub

    Private Sub AxGrFingerXCtrl1_SensorPlug(ByVal sender As Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_SensorPlugEvent) Handles AxGrFingerXCtrl1.SensorPlug
        Try
            ' Shows the waiting animation and starts capture on the sensor that raised the event,
            ' so each plugged reader is started separately by its own id.
            Me.picFingerprint.Image = Me.imgAnimation.Image

            AxGrFingerXCtrl1.CapStartCapture(e.idSensor)

        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Fingerprint reader plugged in", Me.Name)

        End Try

    End Sub

    Private Sub AxGrFingerXCtrl1_SensorUnplug(ByVal sender As Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_SensorUnplugEvent) Handles AxGrFingerXCtrl1.SensorUnplug
        Try
            ' Shows the no-device image and stops capture for just that sensor id.
            Me.picFingerprint.Image = imgNoDevice.Image

            AxGrFingerXCtrl1.CapStopCapture(e.idSensor)

        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Fingerprint reader unplugged", Me.Name)

        End Try

    End Sub

    Private Sub AxGrFingerXCtrl1_FingerDown(ByVal sender As Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_FingerDownEvent) Handles AxGrFingerXCtrl1.FingerDown
        'show that we see it
        Try
            ' This text stays until IdentifyPrint replaces it, since FingerUp changes nothing.
            Me.lblInstruction.Text = "Searching for a Match. Please wait..."
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Finger down", Me.Name)

        End Try
    End Sub

    Private Sub AxGrFingerXCtrl1_FingerUp(ByVal sender As Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_FingerUpEvent) Handles AxGrFingerXCtrl1.FingerUp
        Try

        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Finger up", Me.Name)

        End Try
    End Sub

    Private Sub AxGrFingerXCtrl1_ImageAcquired(ByVal sender As Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_ImageAcquiredEvent) Handles AxGrFingerXCtrl1.ImageAcquired
        Try
            'move into the WSQ structure
            myUtil.raw.height = e.height
            myUtil.raw.width = e.width
            myUtil.raw.res = e.res
            ' The raw fields are filled before the display and extraction calls below, which
            ' receive no image argument. ExtractTemplate logs its own errors and returns nothing,
            ' so identification is attempted even after a failed extraction.
            myUtil.raw.img = e.rawImage

            'enter the log
            myUtil.WriteLog("Sensor: " & e.idSensor & ". Event: Image captured.")

            'print the raw data
            myUtil.PrintBiometricDisplay(False, 0)

            'extract the template
            ExtractTemplate()

            'identify the template
            IdentifyPrint()

        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Aquired an image", Me.Name)

        End Try
    End Sub

    Private Sub Verify()
        Dim Id As Integer
        Dim Score As Integer
        Dim IdStr As String
        Dim Result As Integer

        Try
            Score = 0

            'determine the id
            IdStr = InputBox("Enter the ID to verify", "Verify", _
                "", -1, -1)
            ' Cancel and an empty entry both return an empty string, which ends the check.
            If IdStr = "" Then Exit Sub

            'do the matching
            Id = CInt(Val(IdStr))
            ' Val reads only a leading number, so "12abc" gives 12 and "abc" gives 0, and CInt
            ' then rounds, so "3.7" becomes 4. A negative result is an error code, zero means no
            ' match, and above zero is a match.
            Result = Me.myUtil.Verify(Id, Score)

            'process the results
            If Result < 0 Then
                Me.myUtil.WriteError(Result)
            ElseIf Result = 0 Then
                myUtil.WriteLog("Did not match with score = " & Score)
            Else
                'Fingerprint found
                myUtil.WriteLog("Matched with score = " & Score)
                'print the match
                myUtil.PrintBiometricDisplay(True, 0)
            End If
        Catch exp As Exception

            AppErrors(exp.Message, exp.Source, "Verifying print", Me.Name)

        End Try
    End Sub
End Class
