' Lets a user enroll, list and delete fingerprint records for one customer, driven by events from
' an ActiveX fingerprint control. On load the form styles itself, builds the list view's context
' menu, fills the list from REG_CUST_INDEX for CustRef, creates the Util helper around the control
' and applies display settings from a config file. When the control reports a captured image, the
' raw data is handed to Util, and a template is extracted and graded. A medium or high grade leads
' RegisterPrint to insert an index row and reload the list. Deleting removes both the index row
' and the fingerprint row for each selected item, and closing the form finalizes the reader
' through the same Util instance.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel

Public Class frmFP_RegisterFingerprints
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in IntializeReader and used by every reader method afterwards, including
    ''' FinalizeReader on close; until then it is Nothing, so reader calls fail into the handlers'
    ''' AppErrors path.
    ''' </summary>
    Private myUtil As Util
    ''' <summary>
    ''' Set by the caller; RegisterPrint writes it into the TYPE column, appending an empty string
    ''' so that a Nothing value is stored as an empty string.
    ''' </summary>
    Friend CustType As String

    'Declare the SendMessage API function, required for the control
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32 'This function is used to pass a message to a win32 control.
    ''' <summary>
    ''' Kept between calls so that LoadUnlockedPhoto can dispose the previously shown bitmap before
    ''' replacing it.
    ''' </summary>
    Private m_Bitmap As Drawing.Bitmap
    ''' <summary>
    ''' Must be set before the form loads, because the Load handler immediately calls
    ''' LoadFingerPrints, which filters REG_CUST_INDEX by this value; RegisterPrint also stores it
    ''' with each new print.
    ''' </summary>
    Friend CustRef As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The list is filled before the reader starts, and IntializeReader must run before any handler
    ''' that uses myUtil. LoadSettings then pushes identify parameters and display colours to the
    ''' control.
    ''' </summary>
    Private Sub frmFP_RegisterFingerprints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call StyleXP(Me)
        Call SetColourScheme()
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Call CreateGridMenu()
        Call LoadFingerPrints()
        Call IntializeReader()
        Call LoadSettings()

    End Sub
    ''' <summary>
    ''' Releases the reader through myUtil; if initialization failed before myUtil was assigned, the
    ''' resulting exception is reported through AppErrors and the form still closes.
    ''' </summary>
    Private Sub frmFP_RegisterFingerprints_Closing(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        Call FinalizeReader()

    End Sub
    ''' <summary>This sub sets the colour scheme on the form</summary>
    Friend Sub SetColourScheme()

        ' Nothing changes unless EnableColourScheme reads exactly "TRUE". A BlendDir value outside
        ' the four handled names leaves the panel's existing blend in place, and a bad colour
        ' string throws into the Catch, so later steps are skipped.
        Try
            Dim Config As New clsConfigSettingClass

            Config.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If Config.MyGet("EnableColourScheme") = "TRUE" Then

                If Config.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(Config.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Loop through all controls in the blend panel.
                For Each ctl As Windows.Forms.Control In Me.BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(Config.MyGet("FontColour"))
                Next

                Dim BlendDir As String
                BlendDir = Config.MyGet("BlendDir")

                If BlendDir = "Horizontal" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(Config.MyGet("StartColour")), ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                ElseIf BlendDir = "Vertical" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(Config.MyGet("StartColour")), ColorTranslator.FromHtml(Config.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(Config.MyGet("StartColour")), ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                ElseIf BlendDir = "BackwardDiagonal" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(Config.MyGet("StartColour")), ColorTranslator.FromHtml(Config.MyGet("EndColour")))

                End If
                Me.Refresh()

            End If


        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the context menu first so that calling this again does not add a second Delete item;
    ''' the item is wired to mnuDeletePrint_Click through an explicit handler.
    ''' </summary>
    Private Sub CreateGridMenu()
        Dim mnuevent As New EventHandler(AddressOf mnuDeletePrint_Click)

        GsMnuStyle3.CMenuItem.SetImageList = imgList_Icons

        cntxtFingerprints.MenuItems.Clear()
        With cntxtFingerprints.MenuItems
            .Add(New GsMnuStyle3.CMenuItem("&Delete fingerprint  ", mnuevent, Windows.Forms.Shortcut.CtrlR, False))
        End With
    End Sub
    ''' <summary>
    ''' Draws the file's image onto a fresh bitmap of the same size and disposes the one loaded from
    ''' disk, so the displayed image does not keep the file open (a Bitmap built from a file holds
    ''' it until disposed). The copy is then stretched to fill picCustPhoto.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Dispose of the old bitmap.
        If Not (m_Bitmap Is Nothing) Then m_Bitmap.Dispose()

        Dim bm As New Drawing.Bitmap(file_name)

        ' Make the new bitmap object.
        m_Bitmap = New Drawing.Bitmap(bm.Width, bm.Height)

        ' Copy and fix the image.
        Dim gr As Drawing.Graphics = Drawing.Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()

        ' Dispose of the old image.
        bm.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap
        picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage

    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch. Each row is labelled by its position ("Fingerprint 1" for
    ''' the first row), not by its ID, with SAMPLE_INDEX in sub-item 1 and FP_ID in sub-item 2.
    ''' mnuDeletePrint_Click reads those two sub-items by position, so the column order here must
    ''' stay in step with it.
    ''' </summary>
    Friend Sub LoadFingerPrints()

        Try
            Me.lstviewPrints.Items.Clear()
            Dim strQuery As String = "SELECT * FROM REG_CUST_INDEX WHERE CUST_REF = ?"
            Dim objAdapter As New OleDb.OleDbDataAdapter(strQuery, FPDBconn)
            objAdapter.SelectCommand.Parameters.AddWithValue("?", CustRef)
            Dim ds As New DataSet
            Dim i As Integer

            objAdapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Item i is the row just added, which holds because the list was cleared above;
                ' with zero rows the loop is skipped and the list stays empty.
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    Me.lstviewPrints.Items.Add("Fingerprint " & i + 1)

                    Me.lstviewPrints.Items.Item(i).SubItems.Add(ds.Tables(0).Rows(i)("SAMPLE_INDEX"))
                    Me.lstviewPrints.Items.Item(i).SubItems.Add(ds.Tables(0).Rows(i)("FP_ID"))
                    Me.lstviewPrints.Items(i).ImageIndex = 0

                Next
            End If
            Call ScrollDown()

        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Loading prints", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends a window message straight to the list view's native handle through the SendMessage
    ''' declaration above; it is called at the end of each reload.
    ''' </summary>
    Private Sub ScrollDown()

        Try
            SendMessage(lstviewPrints.Handle, &H115, &H3, 0)
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Scrolling down", Me.Name.ToString)
        End Try

    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Does nothing without a selection. Only a Yes answer deletes; No or Cancel still reloads the
    ''' list. For each selected item two deletes run in turn: first the index row by SAMPLE_INDEX,
    ''' then the fingerprint row by FP_ID. Each delete commits on its own, so an exception reported
    ''' through AppErrors stops the loop with the earlier deletes already applied. The cursor is
    ''' restored in Finally whatever happens.
    ''' </summary>
    Private Sub mnuDeletePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeletePrint.Click

        Call WaitCursor()

        Try
            If Me.lstviewPrints.SelectedItems.Count > 0 Then
                Dim rslt As DialogResult

                rslt = Windows.Forms.MessageBox.Show("Are you sure you want to delete this item(s)?", "Video Junky", MessageBoxButtons.YesNoCancel)

                If rslt = Windows.Forms.DialogResult.Yes Then


                    For i As Integer = 0 To Me.lstviewPrints.SelectedItems.Count - 1
                        Dim strSql As String = "DELETE FROM REG_CUST_INDEX WHERE SAMPLE_INDEX = ?"
                        Dim cmd As New OleDb.OleDbCommand(strSql, FPDBconn)
                        cmd.Parameters.AddWithValue("?", Me.lstviewPrints.SelectedItems(i).SubItems(1).Text)

                        Dim re As Integer = cmd.ExecuteNonQuery

                        strSql = "DELETE FROM REG_FINGERPRINTS WHERE FP_ID = ?"
                        Dim cmd2 As New OleDb.OleDbCommand(strSql, FPDBconn)
                        cmd2.Parameters.AddWithValue("?", Me.lstviewPrints.SelectedItems(i).SubItems(2).Text)

                        re = re + cmd2.ExecuteNonQuery
                    Next
                End If
                Call LoadFingerPrints()

            End If

        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Deleting fingerprint", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Drops the alpha byte, then swaps the red and blue bytes while keeping green. For #112233 the
    ''' masked value is &amp;H112233: green stays &amp;H2200, blue &amp;H33 moves up to &amp;H330000
    ''' and red &amp;H11 moves down, giving &amp;H332211 (3351057).
    ''' </summary>
    Private Function Color2BGR(ByVal color As Color) As Int32
        Dim value As Int32 = color.ToArgb() And 16777215
        Return (value And 65280) + (value And 255) * 65536 + (value And 16711680) / 65536
    End Function
    ''' <summary>
    ''' Reads six display colours from the fingerprint settings file and converts each to the
    ''' control's byte order with Color2BGR. A Show flag that is false replaces its colour with a
    ''' fixed value. The flags go through CBool, so a value that is neither a Boolean word nor a
    ''' number throws, and neither control call below runs.
    ''' </summary>
    Private Sub LoadSettings()
        Dim minColor As Int32
        Dim mmColor As Int32
        Dim sColor As Int32
        Dim smColor As Int32
        Dim dColor As Int32
        Dim dmColor As Int32

        Try
            Dim Config As New clsConfigSettingClass

            Config.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"

            With Config
                minColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("MinutiaeColor")))
                mmColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("MinutiaeMatchColor")))
                sColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("SegmentsColor")))
                smColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("SegmentsMatchColor")))
                dColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("DirectionsColor")))
                dmColor = Color2BGR(ColorTranslator.FromHtml(Config.MyGet("DirectionsMatchColor")))

                If Not CBool(.MyGet("ShowMinutiae")) Then minColor = 536870911
                If Not CBool(.MyGet("ShowMinutiaeMatched")) Then mmColor = 536870911
                If Not CBool(.MyGet("ShowSegments")) Then sColor = 536870911
                If Not CBool(.MyGet("ShowSegmentsMatched")) Then smColor = 536870911
                If Not CBool(.MyGet("ShowDirections")) Then dColor = 536870911
                If Not CBool(.MyGet("ShowDirectionsMatched")) Then dmColor = 536870911

                ' Threshold and maximum rotation come from the config as integers; the third
                ' argument is fixed at 0.
                AxGrFingerXCtrl1.SetIdentifyParameters(CInt(.MyGet("threshhold")), CInt(.MyGet("RotMaxId")), 0)
                AxGrFingerXCtrl1.SetBiometricDisplayColors(minColor, mmColor, sColor, smColor, dColor, dmColor)
            End With

        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Loading Settings", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Util helper around the log list, the fingerprint picture box and the control,
    ''' then initializes it. A negative return is written to the log as an error code; otherwise a
    ''' success line is logged.
    ''' </summary>
    Private Sub IntializeReader()
        Dim rtn As Int32

        Try
            myUtil = New Util(LogList, picFingerprint, AxGrFingerXCtrl1)
            rtn = myUtil.InitializeGrFinger()
            If rtn < 0 Then
                myUtil.WriteError(rtn)
            Else
                myUtil.WriteLog("**GrFingerX Initialized Successfull**")
            End If
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Initializing Fingerprint Reader", Me.Name)
        End Try
    End Sub
    Private Sub FinalizeReader()

        Try
            myUtil.FinalizeGrFinger()
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Finalizing fingerprint Reader", Me.Name)
        End Try

    End Sub
    ''' <summary>
    ''' Enroll returns the new ID or a negative error. The insert only runs for a non-negative ID,
    ''' and the list is reloaded only when at least one row was inserted, since RE stays 0
    ''' otherwise. For example, if Enroll returns 12, a row (CustRef, 12, CustType) is added and
    ''' logged as "id = 12"; a return of -3 inserts nothing and logs the not-enrolled message.
    ''' </summary>
    Private Sub RegisterPrint()
        Dim buffer As Int32

        Try
            buffer = myUtil.Enroll()

            Dim strSQL As String
            Dim command As OleDb.OleDbCommand
            Dim RE As Integer

            strSQL = "INSERT INTO REG_CUST_INDEX (CUST_REF, FP_ID, TYPE) " & _
                     " VALUES (?, ?, ?)"
            command = New OleDb.OleDbCommand(strSQL, FPDBconn)
            command.Parameters.AddWithValue("?", Me.CustRef)
            command.Parameters.AddWithValue("?", buffer)
            command.Parameters.AddWithValue("?", CustType & "")
            If buffer >= 0 Then RE = command.ExecuteNonQuery()

            If RE > 0 Then
                Call LoadFingerPrints()
            End If

            If buffer >= 0 Then
                myUtil.WriteLog("Fingerprint enrolled with id = " & buffer)
            Else
                myUtil.WriteLog("Error: Fingerprint not enrolled")
            End If

        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source.ToString, "Registering fingerprint", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Identify fills Score by reference and returns a positive ID on a match, 0 for no match and a
    ''' negative error code otherwise. Only a match draws the biometric display before the
    ''' instruction text is reset.
    ''' </summary>
    Private Sub IdentifyPrint()
        Dim FPID, Score As Int32

        Try
            Score = 0
            FPID = myUtil.Identify(Score)

            If FPID > 0 Then
                Me.lblInstruction.Text = "Match found!"
                myUtil.WriteLog("Fingerprint identified. ID = " & FPID & ". Score = " & Score & ".")
                'Lets disply fingerprints
                Call myUtil.PrintBiometricDisplay(True, 0)
                Me.picFingerprint.Image = Me.imgAnimation.Image
                Me.lblInstruction.Text = "Please place your right index finger on the reader."
            ElseIf FPID = 0 Then
                Me.lblInstruction.Text = "No match found! Please try again."
                myUtil.WriteLog("Fingerprint not Found.")
            Else
                myUtil.WriteError(FPID)
            End If
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Identifying a Fingerprint", Me.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the extraction result 0, 1 or 2 to LOW, MEDIUM or HIGH. Any non-negative result draws
    ''' the biometric display. A negative one is logged as an error and the function returns
    ''' Nothing, as it also does when an exception is caught, so the caller takes no action.
    ''' </summary>
    Private Function ExtractTemplate() As String
        Dim rtn As Int32
        Dim quality As String

        Try
            rtn = myUtil.ExtractTemplate()

            If rtn = 0 Then
                quality = "LOW"
                myUtil.WriteLog("Template extracted successfully. Bad quality.")
            ElseIf rtn = 1 Then
                quality = "MEDIUM"
                myUtil.WriteLog("Template extracted successfully. Medium quality.")
            ElseIf rtn = 2 Then
                quality = "HIGH"
                myUtil.WriteLog("Template extracted successfully. High quality.")
            End If

            If rtn >= 0 Then
                myUtil.PrintBiometricDisplay(True, -1)
            Else
                myUtil.WriteError(rtn)
            End If
            Return quality
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Extracting the fingerprints template", Me.Name)

        End Try
    End Function
    ''' <summary>
    ''' Shows the animation image and starts capture on the sensor that raised the event.
    ''' </summary>
    Private Sub AxGrFingerXCtrl1_SensorPlug(ByVal sender As System.Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_SensorPlugEvent) Handles AxGrFingerXCtrl1.SensorPlug
        Try
            Me.picFingerprint.Image = Me.imgAnimation.Image
            AxGrFingerXCtrl1.CapStartCapture(e.idSensor)
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Fingerprint reader plugged in", Me.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the no-device image and stops capture on the sensor that was removed.
    ''' </summary>
    Private Sub AxGrFingerXCtrl1_SensorUnplug(ByVal sender As System.Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_SensorUnplugEvent) Handles AxGrFingerXCtrl1.SensorUnplug
        Try
            Me.picFingerprint.Image = Me.imgNoDevice.Image
            AxGrFingerXCtrl1.CapStopCapture(e.idSensor)

        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Fingerprint reader unplugged", Me.Name)
        End Try
    End Sub
    Private Sub AxGrFingerXCtrl1_FingerDown(ByVal sender As System.Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_FingerDownEvent) Handles AxGrFingerXCtrl1.FingerDown
        Try
            Me.lblInstruction.Text = "Saving fingerprint. Please wait..."
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Finger down", Me.Name)
        End Try

    End Sub
    Private Sub AxGrFingerXCtrl1_FingerUp(ByVal sender As System.Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_FingerUpEvent) Handles AxGrFingerXCtrl1.FingerUp
        Try
            Me.lblInstruction.Text = "Please place your right index finger on the reader"
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Finger up", Me.Name)
        End Try
    End Sub
    ''' <summary>
    ''' The raw image size, resolution and data must be stored in myUtil.raw before
    ''' PrintBiometricDisplay and ExtractTemplate run, since those Util calls take no image
    ''' argument. The grade then decides the outcome: LOW shows an error and saves nothing, MEDIUM
    ''' asks before calling RegisterPrint, HIGH saves at once, and Nothing (a failed extraction)
    ''' does nothing.
    ''' </summary>
    Private Sub AxGrFingerXCtrl1_ImageAcquired(ByVal sender As System.Object, ByVal e As AxGrFingerXLib._IGrFingerXCtrlEvents_ImageAcquiredEvent) Handles AxGrFingerXCtrl1.ImageAcquired

        Dim quality As String

        Try
            myUtil.raw.height = e.height
            myUtil.raw.width = e.width
            myUtil.raw.res = e.res
            myUtil.raw.img = e.rawImage
            myUtil.WriteLog("Sensor: " + e.idSensor + ". Event: Image captured.")
            myUtil.PrintBiometricDisplay(False, 0)
            quality = ExtractTemplate()

            If quality = "LOW" Then
                System.Windows.Forms.MessageBox.Show("The fingerprint captured is of low quality. Please re-capture the fingerprint.", "Video Junky: Fingerprint Registration", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ElseIf quality = "MEDIUM" Then
                Dim rslt As DialogResult

                rslt = System.Windows.Forms.MessageBox.Show("The fingerprint captured is of a medium quality." & vbNewLine & vbNewLine & "Would you like to save the fingerprint?", "Video Junky: Fingerprint Registration", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Error)

                If rslt = Windows.Forms.DialogResult.Yes Then Call RegisterPrint()
            ElseIf quality = "HIGH" Then
                Call RegisterPrint()
            End If
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Aquired an image", Me.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for an ID, and an empty answer does nothing. Val reads the leading number, so "12abc"
    ''' becomes 12 and "abc" becomes 0. The result is handled as in IdentifyPrint: negative is an
    ''' error, 0 is a non-match, and positive is a match, which draws the biometric display.
    ''' </summary>
    Private Sub Verify()
        Dim FPID, pScore As Int32

        Try
            pScore = 0 'I've just initialized it here because it's a ByRef parameter in verify().  
            Dim in_ As String
            in_ = InputBox("Enter the ID to verify", "Verify")
            If in_ <> "" Then
                FPID = myUtil.Verify(CInt(Val(in_)), pScore)
                If FPID < 0 Then
                    myUtil.WriteError(FPID)
                ElseIf FPID = 0 Then
                    myUtil.WriteLog("Did not match with score = " & pScore)
                Else
                    myUtil.WriteLog("Matched with score = " & pScore)
                    myUtil.PrintBiometricDisplay(True, 0)
                End If
            End If
        Catch Excpt As System.Exception
            Call AppErrors(Excpt.Message, Excpt.Source, "Verifying print", Me.Name)
        End Try
    End Sub


End Class
