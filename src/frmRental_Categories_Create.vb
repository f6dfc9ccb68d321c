' A form for entering one new rental category: a name, a description, a rental cost, a late fee, a
' late time and a return cut-off time, saved as one row. Load applies the shared styling and the
' colour scheme from the config file, then fills in the defaults. The two money boxes share
' tempval: Enter stores the current number and clears the box, Leave puts that number back if the
' box is blank or not numeric, and Validating, which runs after Leave, reformats numeric text as
' currency. Save checks the text fields, inserts the row, locks the form and may open the contract
' plans editor.
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class frmRental_Categories_Create

    ''' <summary>
    ''' Shared by both money boxes, so it only has meaning between one box's Enter and its Leave.
    ''' Enter overwrites it only when the box holds numeric text.
    ''' </summary>
    Dim tempval As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The defaults are zero in the user's currency format with two decimals, a late time of noon
    ''' and a cut-off time of 18:00 today. Only the time part of each picker is used when saving.
    ''' </summary>
    Private Sub frmRental_Categories_Create_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()

        tbxRentalCost.Text = FormatCurrency(0, 2)
        tbxLateFee.Text = FormatCurrency(0, 2)
        ' Date.Today is midnight, so adding 12 hours gives 12:00 and adding 18 hours gives 18:00.
        dtpLateTime.Value = Date.Today.AddHours(12)
        dtpCutOffTime.Value = Date.Today.AddHours(18)

    End Sub

    Private Sub frmRental_Categories_Create_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Reads the config file in the startup folder. Nothing changes unless EnableColourScheme reads
    ''' "TRUE". Colour values are HTML colour strings such as "#336699".
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim doc As New clsConfigSettingClass
            doc.DocumentName = Application.StartupPath & "\Video_Junky.config"

            '/-- First let's see if the user wants a colour scheme --/
            If doc.MyGet("EnableColourScheme") = "TRUE" Then
                '/- First the toolbar -/
                If doc.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(doc.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                '/- Now background -/
                For Each ctl As Control In Me.BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(doc.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches no case leaves the panel's existing blend in
                ' place.
                Select Case doc.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("StartColour")), _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("StartColour")), _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("EndColour")))

                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("StartColour")), _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("EndColour")))

                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("StartColour")), _
                        System.Drawing.ColorTranslator.FromHtml(doc.MyGet("EndColour")))

                End Select
                Me.Refresh()
            End If
        Catch ex As Exception

            ' A missing file or a bad colour string lands here. Settings applied before the
            ' failure stay in place.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the shared VJDBConn, which must already be open. Any error goes up to the caller's
    ''' handler.
    ''' </summary>
    Private Function CountContractPlans() As Integer
        Dim objOleDbCommand As OleDb.OleDbCommand

        objOleDbCommand = New OleDb.OleDbCommand("SELECT COUNT(PLAN_ID) FROM VJ_CONTRACT_PLANS", VJDBConn)
        Return CInt(objOleDbCommand.ExecuteScalar())
    End Function
    Private Sub Save()

        WaitCursor()
        Try
            If tbxName.Text = "" Then
                SubMain.BallonError("Video Junky", "Please enter the category name.", Me.tbxName)
                Exit Sub
            End If

            If tbxDesc.Text = "" Then
                Me.tbxDesc.Focus()
                SubMain.BallonError("Video Junky", "Please enter a description", Me.tbxDesc)
                Exit Sub
            End If

            ' OleDb binds each ? by position, not by name, so the name must be added before the
            ' description. CDbl reads the currency text in the current culture, and the invariant
            ' ToString then writes it with a "." decimal point: "$2.50" becomes 2.5. The two times
            ' go in as quoted short-time strings such as '12:00'. Text that CDbl cannot convert
            ' throws, and nothing is inserted.
            Dim sSQLQuery As String = "INSERT INTO VJ_RENTAL_CATEGORIES (RENTL_CATEGORY, RENTL_COST, LATE_FEE, LATE_TIME, RETURN_CUTOFF_TIME, CATEGORY_DESC) VALUES (?, " _
                                                     & CDbl(Me.tbxRentalCost.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," _
                                                     & CDbl(Me.tbxLateFee.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," _
                                                     & "'" & FormatDateTime(Me.dtpLateTime.Value, DateFormat.ShortTime) & "'," _
                                                     & "'" & FormatDateTime(Me.dtpCutOffTime.Value, DateFormat.ShortTime) & "'," _
                                                     & "? )"

            Dim oCommand As New OleDb.OleDbCommand(sSQLQuery, VJDBConn)
            oCommand.Parameters.AddWithValue("@RENTL_CATEGORY", Me.tbxName.Text)
            oCommand.Parameters.AddWithValue("@CATEGORY_DESC", Me.tbxDesc.Text)
            Dim iRows As Int16 = oCommand.ExecuteNonQuery()

            ' Locking the inputs and Save after the insert keeps this form from inserting the same
            ' category twice. New becomes the way to enter another one.
            Me.grpRentalCategory.Enabled = False
            Me.cmdSave.Enabled = False
            Me.cmdNew.Enabled = True

            ' Asks about the contract plans only when at least one plan exists. Answering Yes
            ' opens the editor as an MDI child of MainForm.
            If CountContractPlans() > 0 Then
                If MessageBox.Show("You need to add this category to your contract plans." & vbCrLf & "Would you like to do this now?", "Video Junky: Rental Categories", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    With New frmContractPlans_EditView
                        .MdiParent = MainForm
                        .Show()
                    End With
                End If
            End If

        Catch ex As Exception
            ' Validation, insert and plan-count errors all end here. After an insert error the
            ' form stays editable.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Rental Category", Me.Name.ToString)
        End Try

    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        WaitCursor()
        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Opens a fresh copy of this form in the same MDI parent and then closes this one. Any
    ''' exception is dropped, and the cursor is always restored.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        WaitCursor()
        Try

            With New frmRental_Categories_Create
                .MdiParent = MainForm
                .Show()
            End With
            Me.Close()


        Catch Exp As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Runs after Leave, so a value just put back from tempval also gets formatted, e.g. "2.5"
    ''' becomes "$2.50". Non-numeric text is left as it is.
    ''' </summary>
    Private Sub tbxLateFee_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxLateFee.Validating
        Try
            If IsNumeric(Me.tbxLateFee.Text) Then
                Me.tbxLateFee.Text = FormatCurrency(Me.tbxLateFee.Text, 2)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the box so the user types a plain number instead of editing currency text.
    ''' </summary>
    Private Sub tbxLateFee_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Enter
        Try
            If IsNumeric(Me.tbxLateFee.Text) Then
                tempval = CDbl(Me.tbxLateFee.Text)
            End If
            Me.tbxLateFee.Text = ""

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A blank or non-numeric entry is replaced by the stored number, converted implicitly from
    ''' Double to text (2.5 becomes "2.5"), and Validating then formats it.
    ''' </summary>
    Private Sub tbxLateFee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Leave
        Try
            '/--- Restore the summary data to the user's currency format ---\
            If StrComp(Me.tbxLateFee.Text, "") = 0 Or Not IsNumeric(Me.tbxLateFee.Text) Then
                Me.tbxLateFee.Text = tempval
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same formatting as the late fee's Validating handler, applied to the rental cost.
    ''' </summary>
    Private Sub tbxRentalCost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxRentalCost.Validating
        Try
            If IsNumeric(Me.tbxRentalCost.Text) Then
                Me.tbxRentalCost.Text = FormatCurrency(Me.tbxRentalCost.Text, 2)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the late fee's Enter handler: it stores the number in the shared tempval and clears
    ''' the box.
    ''' </summary>
    Private Sub tbxRentalCost_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRentalCost.Enter
        Try
            If IsNumeric(Me.tbxRentalCost.Text) Then
                tempval = CDbl(Me.tbxRentalCost.Text)
            End If
            Me.tbxRentalCost.Text = ""

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the late fee's Leave handler: it puts tempval back when the rental cost box is blank
    ''' or not numeric.
    ''' </summary>
    Private Sub tbxRentalCost_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRentalCost.Leave
        Try
            '/--- Restore the summary data to the user's currency format ---\
            If StrComp(Me.tbxRentalCost.Text, "") = 0 Or Not IsNumeric(Me.tbxRentalCost.Text) Then
                Me.tbxRentalCost.Text = tempval
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
        End Try
    End Sub
End Class
