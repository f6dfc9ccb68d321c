' Records a contract-plan payment against a customer's account. On load the form fills the plan
' combo box, and a caller then invokes GetCustDetails with a customer reference to fill the labels
' and photo. SavePayment checks the plan and the amount, adds the amount to the shown balance, and
' writes the customer update and a payment record in one transaction. It then reloads the customer
' and disables the save controls. The amount and tender boxes share tempval so each can restore
' its earlier value, and CalcChange recomputes the change whenever either box changes.
#Region "Imports"

Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data.SqlTypes
Imports VbPowerPack

#End Region

Partial Public Class frmContractPayment

#Region " Code Behind "

#Region " Variables "

    ''' <summary>
    ''' Holds the photo copy shown in picCustPhoto; LoadUnlockedPhoto disposes it once the next one
    ''' has been read.
    ''' </summary>
    Dim m_Bitmap As Bitmap
    ''' <summary>
    ''' Holds the value of whichever money box was entered last. Enter captures it so that Leave can
    ''' put it back when the box is left blank or non-numeric. One field can serve both boxes
    ''' because only one of them has focus at a time.
    ''' </summary>
    Dim tempval As Double

#End Region

#Region " Form Events "

    Private Sub frmContractPayment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)

        ' Starts all three money boxes at zero in currency format, so that IsNumeric in CalcChange
        ' and the Double conversions in SavePayment succeed before the user types anything.
        tbxAmount.Text = FormatCurrency(0, 2)
        tbxTender.Text = tbxAmount.Text
        tbxChange.Text = tbxAmount.Text

        Call SetColourScheme()
        ' Runs after the default values are set, because LoadContractPlans may disable the amount
        ' and tender boxes when no plans exist.
        Call LoadContractPlans()
    End Sub

    Private Sub frmContractPayment_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

#End Region

#Region " Form Methods "

    ''' <summary>
    ''' Reads display settings from the config file in the application's startup folder. Nothing
    ''' changes unless EnableColourScheme is exactly "TRUE", so any other value leaves the designer
    ''' colours in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim GetSet As clsConfigSettingClass
            Dim direction As String
            Dim ctlChild As Control

            GetSet = New clsConfigSettingClass
            With GetSet
                .DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
                If .MyGet("EnableColourScheme") = "TRUE" Then

                    'Set toolbar colour
                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        CommandBar1.CustomBackground = True
                        CommandBar1.EnableCustomize = True
                        CommandBar1.BackColor = ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        CommandBar1.CustomBackground = False
                    End If

                    'Set Menu and Header text
                    For Each ctlChild In BlendPanel1.Controls
                        ctlChild.ForeColor = ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next

                    'New Blend Control
                    direction = .MyGet("BlendDir")
                    ' A BlendDir value that matches none of the four names leaves the panel's
                    ' existing blend unchanged.
                    If direction = "Horizontal" Then
                        BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf direction = "Vertical" Then
                        BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf direction = "ForwardDiagonal" Then
                        BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    ElseIf direction = "BackwardDiagonal" Then
                        BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End If

                    Me.Refresh()
                End If
            End With
        Catch ex As Exception
            ' Any failure, such as a colour string FromHtml cannot parse, is reported through
            ' AppErrors, and the rest of the scheme is skipped.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo box to every plan, showing PLAN_NAME and exposing PLAN_ID as SelectedValue.
    ''' SavePayment writes that SelectedValue into the customer row.
    ''' </summary>
    Friend Sub LoadContractPlans()
        Try
            Dim strSql As String

            strSql = "SELECT PLAN_ID, PLAN_NAME FROM VJ_CONTRACT_PLANS"

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strSql, VJDBConn)
            Dim ds As DataSet = New DataSet
            da.Fill(ds)

            With cmbPlanName
                .DataSource = ds.Tables(0)
                .DisplayMember = "PLAN_NAME"
                .ValueMember = "PLAN_ID"
            End With

            ' With no plans the combo box and both money boxes are disabled, so no payment can be
            ' entered on this form.
            If cmbPlanName.Items.Count = 0 Then
                MessageBox.Show("There are no contract plans setup. Please setup at least 1 contract plan.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbPlanName.Enabled = False
                tbxAmount.Enabled = False
                tbxTender.Enabled = False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Contract Plans", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one customer by reference with a positional OleDb parameter and fills the labels.
    ''' When no row matches, the labels keep whatever text they had before. The folder from
    ''' GetConSet("1") is joined directly to CUST_PHOTO, so it must already end with a path
    ''' separator.
    ''' </summary>
    Public Sub GetCustDetails(ByVal CustRef As String)
        Call WaitCursor()
        Try
            Dim filedir As String = CType(GetConSet("1"), String)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("Select CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,ACC_BAL,PLAN_ID,CUST_PHOTO From VJ_CUSTOMERS Where (CUST_REF = ?)", VJDBConn)
            da.SelectCommand.Parameters.AddWithValue("?", CustRef)
            Dim ds As DataSet = New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                lblAccountHolder.Text = ds.Tables(0).Rows(0).Item("CUST_NAME") & " " & ds.Tables(0).Rows(0).Item("CUST_SURNAME")
                lblRefNo.Text = CustRef
                lblAddress.Text = ds.Tables(0).Rows(0).Item("CUST_ADDRESS")
                ' The balance is shown as formatted currency. SavePayment converts this label back
                ' to Double to work out the new balance, so the label must be filled before any
                ' save.
                lblBalance.Text = FormatCurrency(ds.Tables(0).Rows(0).Item("ACC_BAL"), 2)
                lblIDNO.Text = ds.Tables(0).Rows(0).Item("CUST_ID_NO")
                ' GetContractPlanName returns no value when the id it receives is empty, so a
                ' customer without a plan gets an empty plan label.
                lblCurrentPlan.Text = GetContractPlanName(NullHelper(ds.Tables(0).Rows(0).Item("PLAN_ID")))

                ' The photo is loaded only when the file exists. Otherwise the previously shown
                ' picture stays in picCustPhoto.
                If File.Exists(filedir & ds.Tables(0).Rows(0).Item("CUST_PHOTO")) Then
                    Call LoadUnlockedPhoto(filedir & ds.Tables(0).Rows(0).Item("CUST_PHOTO"))
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and draws a copy, so the file on disk is not held open
    ''' while the picture is shown.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the new image.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose of the old bitmap if there is one.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' Make a copy compatible with this form.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        ' Drawing bm onto the new bitmap makes the displayed image independent of bm, which is why
        ' bm can be disposed straight afterwards.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()
        bm.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap
    End Sub

#End Region

#Region " Button Methods "

    ''' <summary>
    ''' Validates the input, then updates the customer and inserts the payment record together. On
    ''' success it refreshes the details and disables the save controls. On any failure those
    ''' controls stay enabled.
    ''' </summary>
    Private Sub SavePayment()
        Try
            Dim NewBal As Double
            Dim i As Short

            If cmbPlanName.Text = "" Then
                cmbPlanName.Focus()
                BallonError("Video Junky: Contract Payments", "Please select the plan name", cmbPlanName)
                Exit Sub
            ElseIf CType(tbxAmount.Text, Double) = 0 Then
                tbxAmount.Focus()
                BallonError("Video Junky: Contract Payments", "Please enter the payment amount", tbxAmount)
                Exit Sub
            End If

            'update account balance
            NewBal = CType(tbxAmount.Text, Double) + CType(lblBalance.Text, Double)

            Dim vjTrans As OleDbTransaction

            ' BeginTransaction needs VJDBConn to be open already. Both commands below enlist in
            ' this transaction, so the balance change and the payment record commit or roll back
            ' together.
            vjTrans = VJDBConn.BeginTransaction

            Try
                ' OleDb binds parameters by position, so the AddWithValue calls must stay in the
                ' same order as the ? markers.
                Dim vjCmd2 As OleDbCommand = New OleDbCommand("UPDATE VJ_CUSTOMERS SET PLAN_ID = ?, ACC_BAL = ?, CONTRCT_CUST = TRUE, LAST_UPD_DTE = ?, LAST_UPD_PSN = ? WHERE CUST_REF = ? ", VJDBConn)
                vjCmd2.Parameters.AddWithValue("?", cmbPlanName.SelectedValue)
                vjCmd2.Parameters.AddWithValue("?", NewBal)
                vjCmd2.Parameters.AddWithValue("?", FormatDateTime(Now, DateFormat.GeneralDate))
                vjCmd2.Parameters.AddWithValue("?", CStr(CurrUser))
                vjCmd2.Parameters.AddWithValue("?", lblRefNo.Text)
                vjCmd2.Transaction = vjTrans
                i = vjCmd2.ExecuteNonQuery()

                Dim vjDaShowTrans As OleDbCommand = New OleDbCommand("INSERT INTO VJ_CONTRACT_PAYMENT_TRANS (PLAN_NAME,AMOUNT_PAID,CUST_REF,LAST_UPD_PSN) VALUES (?,?,?,?)", VJDBConn)
                vjDaShowTrans.Parameters.AddWithValue("?", cmbPlanName.Text)
                ' The amount is passed as the box's currency-formatted text, not as the converted
                ' Double.
                vjDaShowTrans.Parameters.AddWithValue("?", tbxAmount.Text)
                vjDaShowTrans.Parameters.AddWithValue("?", lblRefNo.Text)
                vjDaShowTrans.Parameters.AddWithValue("?", CStr(CurrUser))
                vjDaShowTrans.Transaction = vjTrans
                i = vjDaShowTrans.ExecuteNonQuery()

                vjTrans.Commit()
            Catch ex As Exception
                ' After the rollback, Exit Sub leaves the save controls enabled. The
                ' save-and-close handlers rely on this to keep the form open after a failed save.
                vjTrans.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving Contract Payment", Me.Name.ToString)
                Exit Sub
            End Try

            ' Reloads the customer from the database so that lblBalance shows the stored new
            ' balance. A later save adds to that figure.
            GetCustDetails(lblRefNo.Text)

            'disable save buttons
            cmdSave.Enabled = False
            cmdSaveAndClose.Enabled = False
            cmdSave2.Enabled = False
            mnuSave.Enabled = False
            mnuSaveAndClose.Enabled = False

            ' Resets the money boxes. Setting the text fires TextChanged, which reruns CalcChange.
            tbxAmount.Text = FormatCurrency(0, 2)
            tbxTender.Text = tbxAmount.Text
            tbxChange.Text = tbxAmount.Text
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Contract Payment", Me.Name.ToString)
        Finally
            ' Runs on every exit path, including the early validation exits, and undoes the
            ' WaitCursor called by the click handlers.
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the plan name for the given id. It returns no value when the id is empty, when no
    ''' plan matches, or when the query fails.
    ''' </summary>
    Private Function GetContractPlanName(ByVal PlanID As String) As String
        Dim strSql As String

        If PlanID = "" Then Exit Function

        Try
            strSql = "Select PLAN_Name From VJ_CONTRACT_PLANS Where PLAN_ID = ?"
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strSql, VJDBConn)
            da.SelectCommand.Parameters.AddWithValue("?", PlanID)
            Dim ds As DataSet = New DataSet

            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return NullHelper(ds.Tables(0).Rows(0).Item(0))
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Get Contract Plan Name", Me.Name.ToString)
        End Try
    End Function

    Private Sub CloseForm()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Computes change as tender minus amount. For example, tender 100.00 and amount 85.50 give
    ''' 14.50. A short tender shows a negative figure. When either box is not numeric, the change
    ''' box is left unchanged.
    ''' </summary>
    Private Sub CalcChange()
        If IsNumeric(tbxTender.Text) = True And IsNumeric(tbxAmount.Text) = True Then
            tbxChange.Text = FormatCurrency(CType(tbxTender.Text, Double) - CType(tbxAmount.Text, Double), 2)
        End If
    End Sub

#End Region

#Region " Button Click "

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Call WaitCursor()
        Call CloseForm()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call WaitCursor()
        Call SavePayment()
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Call WaitCursor()
        Call CloseForm()
    End Sub

    Private Sub cmdSave2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Call WaitCursor()
        Call SavePayment()
    End Sub

    Private Sub cmdSaveAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        Call WaitCursor()
        Call SavePayment()
        ' SavePayment disables the save controls only after a successful save.
        If Not cmdSaveAndClose.Enabled Then Call CloseForm()
    End Sub

#End Region

#Region " Menus "

    ''' <summary>
    ''' Unlike the close buttons, this handler does not set the wait cursor before closing.
    ''' </summary>
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Call WaitCursor()
        Call SavePayment()
    End Sub

    Private Sub mnuSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAndClose.Click
        Call WaitCursor()
        Call SavePayment()
        ' SavePayment disables the save controls only after a successful save.
        If Not mnuSaveAndClose.Enabled Then Call CloseForm()
    End Sub

#End Region

#Region " TextBoxes "

    ''' <summary>
    ''' Only numeric text is reformatted as currency. Non-numeric text has already been replaced by
    ''' Leave, which runs before Validating when focus moves.
    ''' </summary>
    Private Sub tbxAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxAmount.Validating
        Try
            If IsNumeric(tbxAmount.Text) Then
                tbxAmount.Text = FormatCurrency(tbxAmount.Text, 2)
                Call CalcChange()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Total Amount", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current value and clears the box for fresh typing. Clearing fires TextChanged, and
    ''' CalcChange then skips because the empty text is not numeric.
    ''' </summary>
    Private Sub tbxAmount_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAmount.Enter
        Try
            If IsNumeric(tbxAmount.Text) Then
                tempval = CType(tbxAmount.Text, Double)
            End If
            tbxAmount.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Total Amount", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxAmount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAmount.Leave
        Try
            ' Restores tempval as plain number text, for example 85.5, which Validating then
            ' reformats as currency. If the box was non-numeric on Enter, tempval still holds the
            ' value from the box entered before.
            If tbxAmount.Text = "" Or IsNumeric(tbxAmount.Text) = False Then tbxAmount.Text = CType(tempval, String)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Total Amount", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the amount box: numeric text is reformatted as currency and the change is
    ''' recalculated.
    ''' </summary>
    Private Sub tbxTender_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTender.Validating
        Try
            If IsNumeric(tbxTender.Text) Then
                tbxTender.Text = FormatCurrency(tbxTender.Text, 2)
                Call CalcChange()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount tendered", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captures the tender value in the shared tempval before clearing, in the same way as the
    ''' amount box.
    ''' </summary>
    Private Sub tbxTender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.Enter
        Try
            If IsNumeric(tbxTender.Text) Then
                tempval = CType(tbxTender.Text, Double)
            End If
            tbxTender.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount tendered", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxTender_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.Leave
        Try
            ' Puts back the value captured on Enter when the tender box is left blank or holds
            ' non-numeric text.
            If tbxTender.Text = "" Or IsNumeric(tbxTender.Text) = False Then tbxTender.Text = CType(tempval, String)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount tendered", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates on every keystroke so the change stays current while the user types. Partial
    ''' input that is not numeric leaves the change box unchanged.
    ''' </summary>
    Private Sub tbxAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAmount.TextChanged
        Call CalcChange()
    End Sub

    Private Sub tbxTender_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTender.TextChanged
        Call CalcChange()
    End Sub

#End Region

#End Region

End Class
