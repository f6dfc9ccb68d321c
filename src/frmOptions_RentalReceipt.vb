' Lets the user set how the rental receipt is laid out (start position and width), whether a
' disclaimer is printed, and the default print and per-transaction modes, and shows a sample
' receipt in a print preview. On load, the colour scheme comes from the main config file, and the
' receipt controls are filled from a separate label-settings file. Save writes the same keys back,
' so the key names and the PRINT/SELECTIVE texts must stay identical in LoadLabelSetting and Save.
' The sample page is drawn by the PrintPage handler from the store row in the database and the
' form's current control values, not from the saved file, so cmdView shows unsaved edits.
Imports System.Data.oledb
Imports VJConfig.VjConfig


Public Class frmOptions_RentalReceipt

    ''' <summary>
    ''' The colour scheme is applied before the saved receipt settings are loaded. Each call catches
    ''' its own errors, so a bad colour value does not stop the receipt settings from loading.
    ''' </summary>
    Private Sub frmOptions_RentalReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Im style only for xp if not running some other style
        'this is done only at runtime
        SubMain.StyleXP(Me)
        'set the colour scheme for the form
        Call SetColourScheme()
        'use saved settings to setup the labels (i.e. postion, size, aline, etc)
        Call LoadLabelSetting()

    End Sub

    ''' <summary>
    ''' Does nothing, so closing the form never asks about edits that were not saved with cmdSave;
    ''' those edits are simply dropped.
    ''' </summary>
    Private Sub frmOptions_RentalReceipt_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    'Set your colour scheme for the form
    Friend Sub SetColourScheme()

        ' Any failure, such as a colour text that ColorTranslator.FromHtml cannot parse, is
        ' reported through AppErrors and skips every later step. The form can then be left with
        ' only part of the scheme applied.
        Try

            'Create a new instance of the config setting class
            Dim cls As clsConfigSettingClass = New clsConfigSettingClass
            'Set your config file's name and path
            cls.DocumentName = Application.StartupPath & "\Video_Junky.config"
            'If the user has enables a custom colour scheme
            If cls.MyGet("EnableColourScheme") = "TRUE" Then
                'Set your toolbar colour if avalable
                If cls.MyGet("CustomerToolBar") = "TRUE" Then
                    'Set your background propertie to true
                    CommandBar1.CustomBackground = True
                    'Enable Customise
                    CommandBar1.EnableCustomize = True
                    'Set your background colour
                    CommandBar1.BackColor = ColorTranslator.FromHtml(cls.MyGet("ToolbarColour"))
                Else
                    'Set your background propertie to false
                    CommandBar1.CustomBackground = False
                End If

                'Set your form's foreground colour
                Dim ctl As Control
                ' Only the direct children of BlendPanel1 are recoloured; controls nested inside
                ' those children keep their own ForeColor. The FontColour key is read again for
                ' each control.
                For Each ctl In Me.BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(cls.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four names leaves the panel's existing
                ' blend as it is.
                Dim str As String
                'Set your blending colours for your form.
                str = cls.MyGet("BlendDir")
                If str = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                ElseIf str = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                ElseIf str = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                ElseIf str = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                End If

                ' Repaints so the new blend and text colours show at once.
                Me.Refresh()

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the Rpt_ keys that Save writes and fills the controls with them. The numeric fields
    ''' come first, so if one of them throws (a missing or non-numeric value, or a value outside the
    ''' control's range), the disclaimer and radio buttons keep their designer state.
    ''' </summary>
    Private Sub LoadLabelSetting()

        Try

            'Create a new instance of the config setting class
            Dim cls As clsConfigSettingClass = New clsConfigSettingClass
            'Set your config file's name and path
            cls.DocumentName = Application.StartupPath & "\Video_Junky_LabelSettings.config"

            With cls

                'set the postion and size values
                numstartX.Value = CInt(.MyGet("Rpt_StartX"))
                numStartY.Value = CInt(.MyGet("Rpt_StartY"))
                numWidth.Value = CInt(.MyGet("Rpt_Width"))

                ' The stored text is converted to Boolean by VB's implicit conversion, which
                ' matches the True/False text that Save produces from Checked. Text that is
                ' neither a Boolean nor a number throws and ends in the catch.
                chbUseDisclaimer.Checked = .MyGet("Rpt_ApplyDisclaimer")
                tbxDisclaimer.Text = .MyGet("Rpt_Disclaimer")

                'set the defualt printing settings
                If .MyGet("Rpt_DefPrintSettings") = "PRINT" Then
                    ' Only the exact text PRINT selects direct printing; any other value,
                    ' including an empty or missing one, selects print preview. The two radios are
                    ' set explicitly so that exactly one is checked.
                    rdoPrint.Checked = True
                    rdoPrintPreview.Checked = False
                Else
                    rdoPrint.Checked = False
                    rdoPrintPreview.Checked = True
                End If

                If .MyGet("Rpt_DefPrintOnTrans") = "SELECTIVE" Then
                    ' Likewise, only SELECTIVE selects selective printing, and every other value
                    ' falls back to printing all.
                    rdoPrintSelective.Checked = True
                    rdoPrintAll.Checked = False
                Else
                    rdoPrintSelective.Checked = False
                    rdoPrintAll.Checked = True
                End If



            End With

            Me.Refresh()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Writes every receipt setting to the label-settings file under the keys LoadLabelSetting
    ''' reads. The success message appears only if every write completed without throwing.
    ''' </summary>
    Private Sub Save()

        WaitCursor()

        Try

            ' Disabled during the write so a second click cannot start an overlapping save. The
            ' Finally block re-enables it on both success and failure.
            cmdSave.Enabled = False

            'Create a new instance of the config setting class
            Dim cls As clsConfigSettingClass = New clsConfigSettingClass

            'Set your config file's name and path
            cls.DocumentName = Application.StartupPath & "\Video_Junky_LabelSettings.config"

            With cls

                'Write the new settings to the config file.
                .MyPut("Rpt_StartX", numstartX.Value)
                .MyPut("Rpt_StartY", numStartY.Value)
                .MyPut("Rpt_Width", numWidth.Value)

                ' Checked is stored as a Boolean, and LoadLabelSetting turns its text back into a
                ' Boolean through implicit conversion.
                .MyPut("Rpt_ApplyDisclaimer", chbUseDisclaimer.Checked)
                .MyPut("Rpt_Disclaimer", tbxDisclaimer.Text)

                ' The loader only tests for PRINT, so PRINTPREVIEW just needs to differ from it.
                If rdoPrint.Checked = True Then
                    .MyPut("Rpt_DefPrintSettings", "PRINT")
                Else
                    .MyPut("Rpt_DefPrintSettings", "PRINTPREVIEW")
                End If

                ' The same rule applies here: only SELECTIVE is tested on load, and ALL is the
                ' fallback.
                If rdoPrintSelective.Checked = True Then
                    .MyPut("Rpt_DefPrintOnTrans", "SELECTIVE")
                Else
                    .MyPut("Rpt_DefPrintOnTrans", "ALL")
                End If

            End With

            MessageBox.Show("Your settings where saved successfully!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Receipt Settings", Me.Name.ToString)

        Finally
            ' Runs even after an error so the button and cursor never stay in their busy state.
            cmdSave.Enabled = True
            RestoreCursor()

        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        'close the current form
        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        'save the new settings
        Call Save()

    End Sub

    ''' <summary>
    ''' Reassigning the Document and calling Refresh makes the preview regenerate its pages. This
    ''' fires PrintDoc_Receipt_PrintPage, which reads the current, possibly unsaved, control values.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdView.Click
        'refresh the print preview

        WaitCursor()

        Try
            PrintPrev_Receipt.Document = PrintDoc_Receipt
            PrintPrev_Receipt.Refresh()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Refreshing Receipt Setting", Me.Name.ToString)

        Finally
            RestoreCursor()

        End Try

    End Sub

    Private Sub cmdZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomIn.Click
        'zoom in on the form

        Try
            ' Each click adds 0.1 to the zoom factor, for example from 0.9 to 1.0.
            PrintPrev_Receipt.Zoom = PrintPrev_Receipt.Zoom + 0.1

        Catch ex As exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomOut.Click
        'zoom out
        Try
            ' Each click subtracts 0.1. Once the result would be zero or below, the
            ' PrintPreviewControl Zoom setter throws an ArgumentException, which the catch
            ' reports, and the zoom is left unchanged.
            PrintPrev_Receipt.Zoom = PrintPrev_Receipt.Zoom - 0.1

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdZoom100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoom100.Click
        ' Sets a fixed factor of 0.9 whatever the current zoom is.
        Try
            'zoom 100%
            PrintPrev_Receipt.Zoom = 0.9

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdPrintTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintTest.Click
        'print test page
        Try
            ' Replaces the preview's controller so that Print sends the page to the printer
            ' instead of building preview images. The controller stays assigned on the shared
            ' document afterward.
            PrintPrev_Receipt.Document.PrintController = New Printing.StandardPrintController ' not the preview's own
            PrintPrev_Receipt.Document.Print()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Printing test page", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Changes only the on-screen controls (start 20,20, width 400, disclaimer on with the standard
    ''' text); nothing is written until Save is clicked. The print-mode radios are not touched.
    ''' </summary>
    Private Sub cmdRestoreDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreDefaults.Click
        'set all values back to their defults
        Try
            numstartX.Value = 20
            numStartY.Value = 20
            numWidth.Value = 400

            chbUseDisclaimer.Checked = True
            tbxDisclaimer.Text = "By renting videos at maple street rentals you agree to return the rental item(s) above prior to the return deadline(s) and ackowledge that fines may be inccurred by you for late returns. If you do not agree to these conditions please return these items within 30 minutes of renting them."

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Restoring default settings", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Draws one sample receipt top to bottom. Every vertical position is derived from the previous
    ''' block, starting at the Start Y value, and every horizontal position is an offset from the
    ''' Start X value. The rule lines end 20 units short of Start X plus Width. Graphics in a print
    ''' page measure in hundredths of an inch.
    ''' </summary>
    Private Sub PrintDoc_Receipt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc_Receipt.PrintPage

        ' The font objects and the connection are created before the Try, and the pens and formats
        ' start as Nothing. This lets the Finally block dispose of exactly what was created, even
        ' if an error occurs part way through.
        Dim oleConPrintPage As New OleDbConnection    'store info
        Dim printfont As Font = New Font("Trebuchet MS", 16, FontStyle.Bold)
        Dim boldFont As New Font("Trebuchet MS", 8, FontStyle.Bold)
        Dim headerfont As New Font("Trebuchet MS", 10, FontStyle.Bold)
        Dim bodyfont As New Font("Trebuchet MS", 7, FontStyle.Regular)
        Dim pen As Pen = Nothing
        Dim boxPen As Pen = Nothing
        Dim sf As StringFormat = Nothing
        Dim sFMT_addr As StringFormat = Nothing
        Dim sFMT_HdrLeft As StringFormat = Nothing

        Try


            Dim strStoreName As String
            Dim strAddress As String
            Dim strStoreContctPsn As String
            Dim strStoreCellNo As String
            Dim strStoreTelNo As String
            Dim strStoreEmail As String

            Dim intX As Integer
            Dim intY As Integer
            Dim str_Date As String
            Dim Strr_NumberNo As String

            Dim pageHeight As Integer
            Dim pageWidth As Integer
            Dim intWidth As Integer
            Dim intStartX As Integer
            Dim intStartY As Integer


            With PrintDoc_Receipt.DefaultPageSettings
                pageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                pageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                intX = .Margins.Left
                intY = .Margins.Top
                .Margins.Bottom = 900
            End With

            If PrintDoc_Receipt.DefaultPageSettings.Landscape Then
                Dim temp As Integer = pageHeight
                pageHeight = pageWidth
                pageWidth = temp
            End If


            'get all the NECESSARY store info
            oleConPrintPage.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & ";Jet OLEDB:Database Password=" & GetConSet(3) & ";"
            ' Opened on every page render and closed in Finally, whether or not the read succeeds.
            oleConPrintPage.Open()

            Dim strsql As String = "SELECT * FROM VJ_STORE_INFO"
            Dim da As New OleDbDataAdapter(strsql, oleConPrintPage)
            Dim st_inf As New DataSet

            ' Only the first row of the first table is used, even if the store table holds more
            ' than one row.
            da.Fill(st_inf)

            'if the user hasnt filled in store info then warn them
            If st_inf.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Your store's details are missing. Please insert your store's information.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaves the page blank. Finally still runs, so the connection is closed and the
                ' fonts are disposed.
                Return

            Else
                'get the info
                strStoreName = NullHelper(st_inf.Tables(0).Rows(0).Item("STORE_NAME"))
                ' Each column passes through NullHelper, and the empty-string tests further down
                ' decide which contact lines are drawn.
                strAddress = NullHelper(st_inf.Tables(0).Rows(0).Item("ADDRESS"))
                strStoreContctPsn = NullHelper(st_inf.Tables(0).Rows(0).Item("CONTCT_PSN"))
                strStoreCellNo = NullHelper(st_inf.Tables(0).Rows(0).Item("CELL_TEL"))
                strStoreTelNo = NullHelper(st_inf.Tables(0).Rows(0).Item("OFFICE_TEL"))
                strStoreEmail = NullHelper(st_inf.Tables(0).Rows(0).Item("EMAIL"))

            End If

            'some random vars to print for the example
            str_Date = Now()
            ' Sample values only. The integer is stored as text through implicit conversion.
            Strr_NumberNo = 1253
            Dim strr_Subtotal As String
            Dim strr_Total As String
            Dim strr_Tax As String

            'some random subtotal and total for the sexample
            strr_Subtotal = FormatCurrency(15.48)
            strr_Total = FormatCurrency(18)
            ' The currency strings are converted back to numbers by implicit conversion under the
            ' current culture. With the sample values, 100 - (15.48 / 18) * 100 = 100 - 86 = 14,
            ' so the receipt shows 14 %.
            strr_Tax = Math.Round(100 - (strr_Subtotal / strr_Total) * 100, 0)

            ' The NumericUpDown values are Decimal. Convert.ToInt32 rounds any fraction to the
            ' nearest integer, with halves going to the even value.
            intWidth = Convert.ToInt32(numWidth.Value)
            intStartX = Convert.ToInt32(numstartX.Value)
            intStartY = Convert.ToInt32(numStartY.Value)

            '***HEADER

            'define pens and fonts which we will be using
            pen = New Pen(Drawing.Color.Black)
            boxPen = New Pen(Drawing.Color.LightGray, 1)
            boxPen.DashStyle = Drawing.Drawing2D.DashStyle.Dash


            'draw vid junky
            sf = New StringFormat()
            sf.Alignment = StringAlignment.Center
            ' With the default settings (20, 20, 400), the title sits in a 50-high box at y=20,
            ' and the rule under it runs from x=20 to x=400 at y=50.
            Dim rect As New RectangleF(intStartX, intStartY, intWidth, 50)
            e.Graphics.DrawString(strStoreName, printfont, Brushes.Black, rect, sf)
            e.Graphics.DrawLine(pen, intStartX, rect.Y + 30, intWidth + intStartX - 20, rect.Y + 30)


            sFMT_addr = New StringFormat()
            sFMT_addr.Alignment = StringAlignment.Center


            'draw address
            Dim rect_addr As New RectangleF(intStartX, rect.Y + 40, intWidth, 20)
            ' Each contact row sits 20 below the previous one whether or not the row above was
            ' drawn, so a skipped field leaves a gap. With the defaults, the rows sit at y=60, 80,
            ' 100, 120 and 140, and the closing rule is at y=160.
            Dim rect_cont As New RectangleF(intStartX, rect_addr.Y + 20, intWidth, 20)
            Dim rect_cell As New RectangleF(intStartX, rect_cont.Y + 20, intWidth, 20)
            Dim rect_tel As New RectangleF(intStartX, rect_cell.Y + 20, intWidth, 20)
            Dim rect_email As New RectangleF(intStartX, rect_tel.Y + 20, intWidth, 20)

            e.Graphics.DrawString(strAddress, boldFont, Brushes.DarkGray, rect_addr, sFMT_addr)
            ' Each optional contact line is drawn only when its value is not empty; the address
            ' line is always drawn.
            If Not strStoreContctPsn = "" Then e.Graphics.DrawString("Contact Person: " & strStoreContctPsn, boldFont, Brushes.DarkGray, rect_cont, sFMT_addr)
            If Not strStoreCellNo = "" Then e.Graphics.DrawString("Cell: " & strStoreCellNo, boldFont, Brushes.DarkGray, rect_cell, sFMT_addr)
            If Not strStoreTelNo = "" Then e.Graphics.DrawString("Tel: " & strStoreTelNo, boldFont, Brushes.DarkGray, rect_tel, sFMT_addr)
            If Not strStoreEmail = "" Then e.Graphics.DrawString("e-mail: " & strStoreEmail, boldFont, Brushes.DarkGray, rect_email, sFMT_addr)
            e.Graphics.DrawLine(pen, intStartX, rect_email.Y + 20, intWidth + intStartX - 20, rect_email.Y + 20)

            '***END HEADER

            'Print date
            Dim rect_Date As New RectangleF(intStartX, rect_email.Y + 30, intWidth, 20)
            ' Date and invoice rows follow the header rule at +10 and +35 below the email row.
            ' With the defaults, they sit at y=170 and y=195, and the rule below them is at y=220.
            e.Graphics.DrawString("Date: " & str_Date, headerfont, Brushes.Black, rect_Date, sFMT_addr)
            Dim rect_CostRefNo As New RectangleF(intStartX, rect_Date.Y + 25, intWidth, 20)
            e.Graphics.DrawString("Invoice No#: " & Strr_NumberNo, headerfont, Brushes.Black, rect_CostRefNo, sFMT_addr)

            e.Graphics.DrawLine(pen, intStartX, rect_CostRefNo.Y + 25, intWidth + intStartX - 20, rect_CostRefNo.Y + 25)

            sFMT_HdrLeft = New StringFormat()
            sFMT_HdrLeft.Alignment = StringAlignment.Near

            ' The column headings sit at fixed offsets of 2, 200, 280 and 340 from Start X,
            ' whatever the Width is, so changing the width does not move the columns.
            e.Graphics.DrawString("Rental", boldFont, Brushes.Black, intStartX + 2, rect_CostRefNo.Y + 30, sFMT_HdrLeft)
            e.Graphics.DrawString("Due Date", boldFont, Brushes.Black, intStartX + 200, rect_CostRefNo.Y + 30, sFMT_HdrLeft)
            e.Graphics.DrawString("Days", boldFont, Brushes.Black, intStartX + 280, rect_CostRefNo.Y + 30, sFMT_HdrLeft)
            e.Graphics.DrawString("Price", boldFont, Brushes.Black, intStartX + 340, rect_CostRefNo.Y + 30, sFMT_HdrLeft)
            e.Graphics.DrawLine(pen, intStartX, rect_CostRefNo.Y + 50, intWidth + intStartX - 20, rect_CostRefNo.Y + 50)

            ' Item rows start 60 below the invoice row, which is y=255 with the defaults.
            Dim int_rowY As Integer = CInt(rect_CostRefNo.Y + 60)

            '***RENTAL INVOICE LINES
            For int As Integer = 0 To 4
                'print the details of the items of the invoice

                Dim rect_lin As New RectangleF(intStartX + 2, int_rowY, 180, 40) 'rent item rectangle

                'print the details of the items of the invoice
                e.Graphics.DrawString("Wallace & Gromit Curse of the Were Rabbit - " & int, bodyfont, Brushes.Black, rect_lin, sFMT_HdrLeft)
                ' The due date, days and price are drawn at single points without a bounding box,
                ' so they never wrap; only the title is confined to a 180-wide box.
                e.Graphics.DrawString("03/10/2006", bodyfont, Brushes.Black, intStartX + 200, int_rowY, sFMT_HdrLeft)
                e.Graphics.DrawString("1", bodyfont, Brushes.Black, intStartX + 285, int_rowY, sFMT_HdrLeft)
                e.Graphics.DrawString("R15.00", bodyfont, Brushes.Black, intStartX + 340, int_rowY, sFMT_HdrLeft)

                'print the line
                If int < 4 Then
                    ' Rows 0 to 3 get a light dashed separator, and the last row (int = 4) gets a
                    ' solid black rule that closes the item list.
                    e.Graphics.DrawLine(boxPen, intStartX, 30 + int_rowY, intWidth + intStartX - 20, 30 + int_rowY)

                Else
                    e.Graphics.DrawLine(pen, intStartX, 30 + int_rowY, intWidth + intStartX - 20, 30 + int_rowY)

                End If

                ' Rows are spaced 30 apart, so the five rows cover y=255 to 405 with the defaults.
                int_rowY += 30
            Next

            '*******TOTAL LINES

            'subtotal
            Dim rect_SubTtl As New RectangleF(intStartX + 200, int_rowY + 15, 100, 40)
            ' The totals start 15 below the last row, with labels at Start X + 200 and values 120
            ' further right. With the defaults, Sub Total, Tax and Total sit at y=420, 445 and
            ' 470.
            e.Graphics.DrawString("Sub Total", headerfont, Brushes.Black, rect_SubTtl, sFMT_HdrLeft)
            Dim rect_SubTtlData As New RectangleF(rect_SubTtl.X + 120, rect_SubTtl.Y, 80, 40)
            e.Graphics.DrawString(strr_Subtotal, headerfont, Brushes.Black, rect_SubTtlData, sFMT_HdrLeft)

            'tax
            Dim rect_Tax As New RectangleF(rect_SubTtl.X, rect_SubTtl.Y + 25, 100, 40)
            e.Graphics.DrawString("Tax", headerfont, Brushes.Black, rect_Tax, sFMT_HdrLeft)
            ' The tax value is placed 140 right of its label rather than 120, so the percentage
            ' figure sits to the right of the currency values.
            Dim rect_TaxData As New RectangleF(rect_SubTtl.X + 140, rect_SubTtl.Y + 25, 80, 40)
            e.Graphics.DrawString(strr_Tax & " %", headerfont, Brushes.Black, rect_TaxData, sFMT_HdrLeft)

            'total
            Dim rect_Ttl As New RectangleF(rect_Tax.X, rect_Tax.Y + 25, 100, 40)
            e.Graphics.DrawString("Total", headerfont, Brushes.Black, rect_Ttl, sFMT_HdrLeft)
            Dim rect_TtlData As New RectangleF(rect_Ttl.X + 120, rect_Ttl.Y, 100, 40)
            e.Graphics.DrawString(strr_Total, headerfont, Brushes.Black, rect_TtlData, sFMT_HdrLeft)

            ' The rule closes the totals block 30 below the Total row, at y=500 with the defaults.
            e.Graphics.DrawLine(pen, intStartX, rect_Ttl.Y + 30, intWidth + intStartX - 20, rect_Ttl.Y + 30)

            'create disclaimer rectangle
            If chbUseDisclaimer.Checked = True Then
                ' The disclaimer box is inset 20 on each side and is 100 high. Its closing rule is
                ' drawn at Total + 90, which is y=560 with the defaults.
                Dim rect_Disc As New RectangleF(intStartX + 20, rect_Ttl.Y + 35, intWidth - 40, 100)
                e.Graphics.DrawString(tbxDisclaimer.Text, bodyfont, Brushes.DarkGray, rect_Disc, sFMT_HdrLeft)

                e.Graphics.DrawLine(pen, intStartX, rect_Ttl.Y + 90, intWidth + intStartX - 20, rect_Ttl.Y + 90)

                ' Tax.Y + 120 equals Total.Y + 95, which places the print date 5 below the
                ' disclaimer rule (y=565 with the defaults).
                Dim rect_PrintDate As New RectangleF(intStartX + 20, rect_Tax.Y + 120, 150, 20)
                e.Graphics.DrawString("Date: " & Format(Now, "dd/MM/yyyy HH:mm"), bodyfont, Brushes.Black, rect_PrintDate, sFMT_HdrLeft)

                ' The credit box starts 120 left of the right edge and is 100 wide, so it ends 20
                ' short of the edge, level with the rule lines.
                Dim rect_Credits As New RectangleF(intWidth + intStartX - 120, rect_PrintDate.Y, 100, 20)
                e.Graphics.DrawString("Video Junky © 2005", bodyfont, Brushes.Red, rect_Credits, sFMT_HdrLeft)

            Else
                ' Without a disclaimer, the footer moves up to 35 below the Total row, in the
                ' space the disclaimer box would otherwise take.
                Dim rect_PrintDate As New RectangleF(intStartX + 20, rect_Ttl.Y + 35, 150, 20)
                e.Graphics.DrawString("Date: " & Format(Now, "dd/MM/yyyy HH:mm"), bodyfont, Brushes.Black, rect_PrintDate, sFMT_HdrLeft)

                Dim rect_Credits As New RectangleF(intWidth + intStartX - 120, rect_PrintDate.Y, 100, 20)
                e.Graphics.DrawString("Video Junky © 2005", bodyfont, Brushes.Red, rect_Credits, sFMT_HdrLeft)

            End If

        Catch ex As Exception
            ' Anything already drawn stays on the page. The error is reported, and the page ends
            ' at the point of failure.
            AppErrors(ex.Message, ex.Source.ToString, "Printing Receipt", Me.Name.ToString)

        Finally
            ' Calling Close on an OleDbConnection that never opened does nothing, so this is fine
            ' after an early failure. The four fonts always exist here and are disposed without a
            ' check.
            oleConPrintPage.Close()
            printfont.Dispose()
            boldFont.Dispose()
            headerfont.Dispose()
            bodyfont.Dispose()
            If Not pen Is Nothing Then pen.Dispose()
            If Not boxPen Is Nothing Then boxPen.Dispose()
            If Not sf Is Nothing Then sf.Dispose()
            If Not sFMT_addr Is Nothing Then sFMT_addr.Dispose()
            If Not sFMT_HdrLeft Is Nothing Then sFMT_HdrLeft.Dispose()

        End Try

    End Sub


End Class
