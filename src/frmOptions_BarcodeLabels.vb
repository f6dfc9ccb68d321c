' Lets the user edit, preview and print the settings for two barcode label formats. On load the
' form applies the shared window style and the optional colour scheme, then fills its controls
' from the label settings config file. Save writes every control back to that file under the same
' key names that LoadLabelSetting reads, so the two methods must be changed together. The View
' button binds the print preview to the print document for the selected tab, and the print button
' sends that same document to the printer. Each font button seeds the shared FontDialog from the
' stored name, size and style text, then writes the chosen font back as text.
Imports System.ComponentModel
Imports VbPowerPack

Partial Public Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: styling and colours are applied before any values are loaded. Each of the
    ''' two later calls catches its own errors, so a bad label setting cannot undo the colours
    ''' already applied.
    ''' </summary>
    Private Sub frmOptions_BarcodeLabels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        LoadLabelSetting()
    End Sub

    Private Sub frmOptions_BarcodeLabels_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    ''' <summary>
    ''' Names are matched exactly and case-sensitively. A combined style such as "Bold, Italic"
    ''' that the font buttons store from Font.Style.ToString is read one name at a time. Any other
    ''' text matches no case and returns the enum default, FontStyle.Regular.
    ''' </summary>
    Private Function GetFontStyle(ByVal Style As String) As FontStyle
        Select Case Style
            Case "Bold"
                Return FontStyle.Bold
            Case "Italic"
                Return FontStyle.Italic
            Case "Regular"
                Return FontStyle.Regular
            Case "Strikeout"
                Return FontStyle.Strikeout
            Case "Underline"
                Return FontStyle.Underline
            Case Else
                ' A worked case: "Bold, Italic" splits into "Bold" and " Italic". Each part is
                ' trimmed and mapped by a recursive call, and OR-ing the results gives Bold Or
                ' Italic. A part that matches no name adds Regular, which is zero, so it leaves
                ' the other flags unchanged.
                If Style.Contains(",") Then
                    Dim combined As FontStyle = FontStyle.Regular
                    For Each part As String In Style.Split(","c)
                        combined = combined Or GetFontStyle(part.Trim())
                    Next
                    Return combined
                End If
        End Select
    End Function
    ''' <summary>
    ''' This is Friend, so code outside the form can call it to reapply the scheme. It reads the
    ''' general config file, not the label file, and changes nothing unless EnableColourScheme is
    ''' exactly "TRUE".
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim cls As New clsConfigSettingClass()
            cls.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            If cls.MyGet("EnableColourScheme") = "TRUE" Then
                ' Without the "TRUE" flag the toolbar is switched back to its standard background.
                ' This applies even if an earlier call had given it a custom colour.
                If cls.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts "#RRGGBB" or a named colour, and it throws
                    ' on text it cannot parse. The Catch below then skips every step after the
                    ' failing one, so the panels can end up only partly coloured.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(cls.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel2 get the font colour. Controls nested
                ' inside those children are not visited.
                For Each ctrl As Control In Me.BlendPanel2.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(cls.MyGet("FontColour"))
                Next
                ' All three panels get the same start and end colours. A BlendDir value outside
                ' these four names leaves each panel's existing blend in place.
                Select Case cls.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cls.MyGet("StartColour")), ColorTranslator.FromHtml(cls.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Every exception is reported and swallowed, so the form still opens with its default
            ' colours.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the controls from the label settings file, one key at a time. If a value cannot be
    ''' converted, or falls outside a NumericUpDown's Minimum or Maximum, that assignment throws.
    ''' Every key after it then keeps its designer value.
    ''' </summary>
    Private Sub LoadLabelSetting()
        Try
            Dim cls As New clsConfigSettingClass()
            cls.DocumentName = Application.StartupPath & "\" & "Video_Junky_LabelSettings.config"

            With cls
                'format 1
                Me.tbxF1BarcodeFont.Text = .MyGet("fmt1_BCFont")
                ' CInt uses banker's rounding on a fractional string, so "24.5" becomes 24 and
                ' "25.5" becomes 26.
                Me.tbxF1BCSize.Value = CInt(.MyGet("fmt1_BCSize"))
                Me.tbxF1BC_FontStyle.Text = .MyGet("fmt1_BCStyle")
                Me.tbxF1TitleFont.Text = .MyGet("fmt1_TitleFont")
                Me.tbxF1TitleSize.Value = CInt(.MyGet("fmt1_TitleSize"))
                Me.tbxF1Title_FontStyle.Text = .MyGet("fmt1_TitleStyle")
                Me.numF1L1_StartPos_x.Value = CInt(.MyGet("fmt1_lbl1StartPOS_x"))
                Me.numF1L1_StartPos_y.Value = CInt(.MyGet("fmt1_lbl1StartPOS_y"))
                Me.numF1L2_StartPos_x.Value = CInt(.MyGet("fmt1_lbl2StartPOS_x"))
                Me.numF1L3_StartPos_x.Value = CInt(.MyGet("fmt1_lbl3StartPOS_x"))
                Me.numF1LabelHorSpacing.Value = CInt(.MyGet("fmt1_lblHorSpace_y"))
                Me.numF1TitleSpace.Value = CInt(.MyGet("fmt1_lblTitleSpace_y"))
                ' CBool reads back the "True" or "False" text that Save writes with
                ' Boolean.ToString.
                Me.chbF1ShowTagNo.Checked = CBool(.MyGet("fmt1_ShowTagNo"))
                Me.chbF1ShowTitle.Checked = CBool(.MyGet("fmt1_ShowTitle"))

                'format 2 barcode label
                Me.tbxF2BarcodeFont.Text = .MyGet("fmt2_BCFont")
                Me.tbxF2BCSize.Value = CInt(.MyGet("fmt2_BCSize"))
                Me.tbxF2BC_FontStyle.Text = .MyGet("fmt2_BCStyle")
                Me.tbxF2TextFont.Text = .MyGet("fmt2_TextFont")
                Me.tbxF2TextSize.Value = CInt(.MyGet("fmt2_TextSize"))
                Me.tbxF2Text_FontStyle.Text = .MyGet("fmt2_TextStyle")
                Me.numF2L1_StartPos_x.Value = CInt(.MyGet("fmt2_L1_StartPos_x"))
                Me.numF2L1_StartPos_y.Value = CInt(.MyGet("fmt2_L1_StartPos_y"))
                Me.numF2L2_StartPos_x.Value = CInt(.MyGet("fmt2_L2_StartPos_x"))
                Me.numF2L3_StartPos_x.Value = CInt(.MyGet("fmt2_L3_StartPos_x"))
                Me.numF2RowSpacing.Value = CInt(.MyGet("fmt2_RowSpacing_x"))
                Me.numF2_lblWidth.Value = CInt(.MyGet("fmt2_lblWidth"))
                Me.numF2_lblHeight.Value = CInt(.MyGet("fmt2_lblHeight"))
                Me.numF2TitleSpacing.Value = CInt(.MyGet("fmt2_TitleSpacing"))
                Me.numF2TagSpacing.Value = CInt(.MyGet("fmt2_TagSpacing"))
                Me.numF2BCSpacing.Value = CInt(.MyGet("fmt2_BCSpacing"))
                Me.numF2ShopNameSpacing.Value = CInt(.MyGet("fmt2_ShopNameSpacing"))
                Me.numF2AddressSpacing.Value = CInt(.MyGet("fmt2_AddressSpacing"))
                Me.numF2ContactPsnSpacing.Value = CInt(.MyGet("fmt2_ContactPsnSpacing"))
                Me.numF2ContactTelSpacing.Value = CInt(.MyGet("fmt2_ContactTelSpacing"))
                Me.cmbF2BCAlign.Text = .MyGet("fmt2_BCAlign")
                Me.cmbF2TextAlign.Text = .MyGet("fmt2_TextAlign")
                'labels per page
                Me.numF1LabelsPerPage.Value = CInt(.MyGet("fmt1_MaxLabelsPerPage"))
                Me.numF2LabelsPerPage.Value = CInt(.MyGet("fmt2_MaxLabelsPerPage"))

            End With
            Me.Refresh()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only tabs 0 and 1 have a print document. On any other tab the preview keeps whichever
    ''' document it last showed.
    ''' </summary>
    Private Sub ViewPage()
        'formatting and preview
        WaitCursor()
        ' The Finally block restores the cursor even when binding the document throws.
        Try
            Select Case tabFormats.SelectedIndex
                Case 0
                    Me.PrintPrev_Labels.Document = Me.printDoc_Format1
                    Me.PrintPrev_Labels.Refresh()
                Case 1
                    Me.PrintPrev_Labels.Document = Me.printDoc_Format2
                    Me.PrintPrev_Labels.Refresh()

                Case 2

                Case 3
                Case 4

            End Select
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "View Page Settings", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every control to the label settings file under the keys LoadLabelSetting reads.
    ''' Renaming a key on one side only makes that value fail to load.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            ' The button is disabled while writing so a second click cannot start an overlapping
            ' save.
            Me.cmdSave.Enabled = False
            Dim cls As New clsConfigSettingClass()
            cls.DocumentName = Application.StartupPath & "\" & "Video_Junky_LabelSettings.config"
            With cls
                ' label format 1
                .MyPut("fmt1_BCFont", Me.tbxF1BarcodeFont.Text)
                .MyPut("fmt1_BCSize", Me.tbxF1BCSize.Value.ToString)
                .MyPut("fmt1_BCStyle", Me.tbxF1BC_FontStyle.Text)
                .MyPut("fmt1_TitleFont", Me.tbxF1TitleFont.Text)
                .MyPut("fmt1_TitleSize", Me.tbxF1TitleSize.Value.ToString)
                .MyPut("fmt1_TitleStyle", Me.tbxF1Title_FontStyle.Text)
                .MyPut("fmt1_lbl1StartPOS_x", Me.numF1L1_StartPos_x.Value.ToString)
                .MyPut("fmt1_lbl1StartPOS_y", Me.numF1L1_StartPos_y.Value.ToString)
                .MyPut("fmt1_lbl2StartPOS_x", Me.numF1L2_StartPos_x.Value.ToString)
                .MyPut("fmt1_lbl3StartPOS_x", Me.numF1L3_StartPos_x.Value.ToString)
                .MyPut("fmt1_lblHorSpace_y", Me.numF1LabelHorSpacing.Value.ToString)
                .MyPut("fmt1_lblTitleSpace_y", Me.numF1TitleSpace.Value.ToString)
                ' Boolean.ToString writes "True" or "False", which CBool accepts on load.
                .MyPut("fmt1_ShowTagNo", Me.chbF1ShowTagNo.Checked.ToString)
                .MyPut("fmt1_ShowTitle", Me.chbF1ShowTitle.Checked.ToString)
                ' The labels-per-page key is written inside the format block here but read at the
                ' end on load. Because values are looked up by key, the order does not matter.
                .MyPut("fmt1_MaxLabelsPerPage", Me.numF1LabelsPerPage.Value.ToString)

                'lables format 2
                .MyPut("fmt2_BCFont", Me.tbxF2BarcodeFont.Text)
                .MyPut("fmt2_BCSize", Me.tbxF2BCSize.Value.ToString)
                .MyPut("fmt2_BCStyle", Me.tbxF2BC_FontStyle.Text)
                .MyPut("fmt2_TextFont", Me.tbxF2TextFont.Text)
                .MyPut("fmt2_TextSize", Me.tbxF2TextSize.Value.ToString)
                .MyPut("fmt2_TextStyle", Me.tbxF2Text_FontStyle.Text)
                .MyPut("fmt2_L1_StartPos_x", Me.numF2L1_StartPos_x.Value.ToString)
                .MyPut("fmt2_L1_StartPos_y", Me.numF2L1_StartPos_y.Value.ToString)
                .MyPut("fmt2_L2_StartPos_x", Me.numF2L2_StartPos_x.Value.ToString)
                .MyPut("fmt2_L3_StartPos_x", Me.numF2L3_StartPos_x.Value.ToString)
                .MyPut("fmt2_RowSpacing_x", Me.numF2RowSpacing.Value.ToString)
                .MyPut("fmt2_lblWidth", Me.numF2_lblWidth.Value.ToString)
                .MyPut("fmt2_lblHeight", Me.numF2_lblHeight.Value.ToString)
                .MyPut("fmt2_TitleSpacing", Me.numF2TitleSpacing.Value.ToString)
                .MyPut("fmt2_TagSpacing", Me.numF2TagSpacing.Value.ToString)
                .MyPut("fmt2_BCSpacing", Me.numF2BCSpacing.Value.ToString)
                .MyPut("fmt2_ShopNameSpacing", Me.numF2ShopNameSpacing.Value.ToString)
                .MyPut("fmt2_AddressSpacing", Me.numF2AddressSpacing.Value.ToString)
                .MyPut("fmt2_ContactPsnSpacing", Me.numF2ContactPsnSpacing.Value.ToString)
                .MyPut("fmt2_ContactTelSpacing", Me.numF2ContactTelSpacing.Value.ToString)
                .MyPut("fmt2_BCAlign", Me.cmbF2BCAlign.Text)
                .MyPut("fmt2_TextAlign", Me.cmbF2TextAlign.Text)
                .MyPut("fmt2_MaxLabelsPerPage", Me.numF2LabelsPerPage.Value.ToString)

            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Barcode Label Settings", Me.Name.ToString)

        Finally
            ' The button is re-enabled in Finally, so a failed write does not leave Save disabled.
            Me.cmdSave.Enabled = True
            RestoreCursor()
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Builds a Font from the stored name, size and style text so the dialog opens on the current
    ''' choice. Only an OK result writes anything back; Cancel leaves all three controls unchanged.
    ''' </summary>
    Private Sub cmdBCFont_Click() Handles cmdBCFont.Click
        'select barcode font
        Try
            ' GetFontStyle turns the stored style text, including a combined list, back into
            ' FontStyle flags.
            Dim fnt As New Font(Me.tbxF1BarcodeFont.Text, CType(Me.tbxF1BCSize.Value, Single), Me.GetFontStyle(Me.tbxF1BC_FontStyle.Text))
            Me.FontDialog1.Font = fnt
            Dim dr As DialogResult = Me.FontDialog1.ShowDialog
            If dr = DialogResult.OK Then
                Me.tbxF1BarcodeFont.Text = Me.FontDialog1.Font.FontFamily.Name.ToString
                ' The size goes through text before becoming an Integer, so fractional sizes are
                ' rounded to even. For example, 10.5 becomes 10 and 11.5 becomes 12.
                Me.tbxF1BCSize.Value = CType(Me.FontDialog1.Font.Size.ToString, Integer)
                ' Font.Style.ToString writes a combined style as a comma list such as "Bold,
                ' Italic", which GetFontStyle reads back name by name the next time the dialog
                ' opens.
                Me.tbxF1BC_FontStyle.Text = Me.FontDialog1.Font.Style.ToString
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToCharArray, "Selecting Barcode Font", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdTitleFont_Click() Handles cmdTitleFont.Click
        'select title font
        Try
            ' This follows the same pattern as the barcode font button, but reads and writes the
            ' title font, size and style controls.
            Dim fnt As New Font(Me.tbxF1TitleFont.Text, CType(Me.tbxF1TitleSize.Value, Single), Me.GetFontStyle(Me.tbxF1Title_FontStyle.Text))
            Me.FontDialog1.Font = fnt
            Dim dr As DialogResult = Me.FontDialog1.ShowDialog
            If dr = DialogResult.OK Then
                Me.tbxF1TitleFont.Text = Me.FontDialog1.Font.FontFamily.Name.ToString
                ' Title sizes are rounded to a whole number in the same way as barcode sizes.
                Me.tbxF1TitleSize.Value = CType(Me.FontDialog1.Font.Size.ToString, Integer)
                Me.tbxF1Title_FontStyle.Text = Me.FontDialog1.Font.Style.ToString
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToCharArray, "Selecting Barcode Font", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each press lowers the zoom by 0.1, so 0.8 becomes about 0.7. PrintPreviewControl rejects a
    ''' zoom of zero or below. A press that would reach that point throws, the error is reported,
    ''' and the zoom stays where it was.
    ''' </summary>
    Private Sub cmdZoomMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomMinus.Click
        Try
            Me.PrintPrev_Labels.Zoom = Me.PrintPrev_Labels.Zoom - 0.1
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdZoomPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomPlus.Click
        Try
            ' No upper limit is applied here, so each press adds another 0.1.
            Me.PrintPrev_Labels.Zoom = Me.PrintPrev_Labels.Zoom + 0.1
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)

        End Try
    End Sub

    Private Sub cmdDefaultZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefaultZoom.Click
        Try
            ' This resets the preview to 80 percent, whatever the earlier zoom steps left it at.
            Me.PrintPrev_Labels.Zoom = 0.8
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Zooming Page", Me.Name.ToString)

        End Try
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        ' Rebinds the preview to the document for the currently selected tab.
        ViewPage()
    End Sub

    ''' <summary>
    ''' Only a Yes answer restores anything; No and Cancel both leave the controls as they are. The
    ''' defaults are written to the controls only, so they reach the file only when Save is pressed.
    ''' The two show check boxes keep their current state.
    ''' </summary>
    Private Sub cmdRestoreDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreDefaults.Click
        WaitCursor()
        Try
            Dim dr As DialogResult = MessageBox.Show("Are you sure you want to restore labels default settings?", "Video Junky: Label Settings", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                'page 1 labels
                Me.tbxF1BarcodeFont.Text = "3 of 9 Barcode"
                ' NumericUpDown.Value is a Decimal, so each default is converted before it is
                ' assigned.
                Me.tbxF1BCSize.Value = CType(24, Decimal)
                Me.tbxF1BC_FontStyle.Text = "Regular"
                Me.tbxF1TitleFont.Text = "Trebuchet MS"
                Me.tbxF1TitleSize.Value = CType(6, Decimal)
                Me.tbxF1Title_FontStyle.Text = "Bold"
                Me.numF1L1_StartPos_x.Value = CType(70, Decimal)
                Me.numF1L1_StartPos_y.Value = CType(100, Decimal)
                Me.numF1L2_StartPos_x.Value = CType(350, Decimal)
                Me.numF1L3_StartPos_x.Value = CType(600, Decimal)
                Me.numF1LabelHorSpacing.Value = CType(60, Decimal)
                Me.numF1TitleSpace.Value = CType(25, Decimal)
                ' The integer literal widens to Decimal without a cast.
                Me.numF1LabelsPerPage.Value = 50
                'labels page 2
                Me.tbxF2BarcodeFont.Text = "3 of 9 Barcode"
                Me.tbxF2BCSize.Value = CType(24, Decimal)
                Me.tbxF2BC_FontStyle.Text = "Regular"
                ' The alignment defaults are set as combo box text, the same form that Save stores
                ' and LoadLabelSetting reads back.
                Me.cmbF2BCAlign.Text = "Centre"
                Me.tbxF2TextFont.Text = "Trebuchet MS"
                Me.tbxF2TextSize.Value = CType(6, Decimal)
                Me.tbxF2Text_FontStyle.Text = "Bold"
                Me.cmbF2TextAlign.Text = "Centre"
                Me.numF2L1_StartPos_x.Value = CType(50, Decimal)
                Me.numF2L1_StartPos_y.Value = CType(60, Decimal)
                Me.numF2L2_StartPos_x.Value = CType(310, Decimal)
                Me.numF2L3_StartPos_x.Value = CType(570, Decimal)
                Me.numF2RowSpacing.Value = CType(135, Decimal)
                Me.numF2_lblWidth.Value = CType(200, Decimal)
                Me.numF2_lblHeight.Value = CType(100, Decimal)
                Me.numF2TitleSpacing.Value = CType(5, Decimal)
                Me.numF2TagSpacing.Value = CType(10, Decimal)
                Me.numF2BCSpacing.Value = CType(13, Decimal)
                Me.numF2ShopNameSpacing.Value = CType(27, Decimal)
                Me.numF2AddressSpacing.Value = CType(10, Decimal)
                Me.numF2ContactPsnSpacing.Value = CType(10, Decimal)
                Me.numF2ContactTelSpacing.Value = CType(10, Decimal)
                Me.numF2LabelsPerPage.Value = 24

                ' Rebinds the preview so it shows the restored values for the tab that is
                ' currently selected.
                ViewPage()
                Me.Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Restoring default settings", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' The preview assigns its own controller to the document so that pages render on
            ' screen. Swapping in StandardPrintController sends the output to the printer instead,
            ' without the status dialog that the default controller shows.
            Me.PrintPrev_Labels.Document.PrintController = New Printing.StandardPrintController ' not the preview's own
            ' Prints whichever document the preview is bound to, so the test page follows the last
            ' tab viewed rather than the tab now selected.
            Me.PrintPrev_Labels.Document.Print()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Printing test page", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This is the format 2 copy of the barcode font button, working on the F2 barcode name, size
    ''' and style controls.
    ''' </summary>
    Private Sub cmdF2BC_Font_Click() Handles cmdF2BC_Font.Click
        'select barcode font
        Try
            Dim fnt As New Font(Me.tbxF2BarcodeFont.Text, CType(Me.tbxF2BCSize.Value, Single), Me.GetFontStyle(Me.tbxF2BC_FontStyle.Text))
            Me.FontDialog1.Font = fnt
            Dim dr As DialogResult = Me.FontDialog1.ShowDialog
            If dr = DialogResult.OK Then
                Me.tbxF2BarcodeFont.Text = Me.FontDialog1.Font.FontFamily.Name.ToString
                ' The size is rounded to a whole number, as in the format 1 buttons.
                Me.tbxF2BCSize.Value = CType(Me.FontDialog1.Font.Size.ToString, Integer)
                Me.tbxF2BC_FontStyle.Text = Me.FontDialog1.Font.Style.ToString
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToCharArray, "Selecting Barcode Font", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The same pattern sets the format 2 text font. Its style text is stored in the form that
    ''' GetFontStyle reads back.
    ''' </summary>
    Private Sub cmdF2Text_Font_Click() Handles cmdF2Text_Font.Click
        'select text font
        Try
            Dim fnt As New Font(Me.tbxF2TextFont.Text, CType(Me.tbxF2TextSize.Value, Single), Me.GetFontStyle(Me.tbxF2Text_FontStyle.Text))
            Me.FontDialog1.Font = fnt
            Dim dr As DialogResult = Me.FontDialog1.ShowDialog
            If dr = DialogResult.OK Then
                Me.tbxF2TextFont.Text = Me.FontDialog1.Font.FontFamily.Name.ToString
                ' A fractional size chosen in the dialog is rounded to even when stored.
                Me.tbxF2TextSize.Value = CType(Me.FontDialog1.Font.Size.ToString, Integer)
                Me.tbxF2Text_FontStyle.Text = Me.FontDialog1.Font.Style.ToString
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToCharArray, "Selecting Text Font", Me.Name.ToString)
        End Try
    End Sub

End Class
