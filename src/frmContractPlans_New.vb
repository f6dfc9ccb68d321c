' Lets the user build a new contract plan from rental categories, each with its own price, and
' save it to the database. Categories are loaded into a combo box, and each one added becomes a
' row in a list view. Save writes one plan header and one item row per list row inside a single
' transaction. The price box clears itself on Enter, restores the last numeric value on Leave if
' the entry is empty or not numeric, and is reformatted as currency on Validating. A successful
' save locks the form, and a disabled cmdSave is what save-and-close reads as success.
Imports System.Data.OleDb
Imports System.Convert
Imports System.Math

Public Class frmContractPlans_New
    Inherits System.Windows.Forms.Form

    Private MyDS As New DataSet
    ''' <summary>
    ''' Last numeric price held when the price box gained focus, starting at 0; tbxPrice_Leave
    ''' writes it back when the user leaves the box empty or non-numeric.
    ''' </summary>
    Private TempVal As Double

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Theme and colours are applied first, then categories are loaded, and the price starts as
    ''' zero in currency format with two decimals.
    ''' </summary>
    Private Sub frmConfig_ContractPlans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)   'Loading StyleXP Theme
        Call SetColourScheme()
        Call GetCategories()
        tbxPrice.Text = FormatCurrency(0, 2)
    End Sub

    'Closing Form..........
    Private Sub frmConfig_ContractPlans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Reads settings from Video_Junky.config beside the executable and does nothing unless
    ''' EnableColourScheme is exactly "TRUE"; any failure, such as a colour string ColorTranslator
    ''' cannot parse, skips the remaining steps and is reported through AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfig As New clsConfigSettingClass
            objConfig.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then
                'Setting check....

                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    'Setting ToolBar Colour....
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Setting Font Colour....
                For Each Ctl As Control In BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 are recoloured; controls nested inside
                    ' them keep their colour.
                    Ctl.ForeColor = ColorTranslator.FromHtml(objConfig.MyGet("FontColour"))
                Next

                'Setting background....

                Select Case objConfig.MyGet("BlendDir")
                    ' A BlendDir value that matches none of the four cases leaves the panel's
                    ' existing blend unchanged.
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub GetCategories()
        Try
            ' The combo shows RENTL_CATEGORY but its value is CATEGORY_ID; AddItems stores that
            ' value in column 3 of the list, and Save writes it as the item's CATEGORY_ID.
            Dim da As New OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim ds As New DataSet
            da.Fill(ds)
            cmdRentalCat.DataSource = ds.Tables(0)
            cmdRentalCat.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat.ValueMember = "CATEGORY_ID"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub

    'Saving and validating Data..........

    Private Sub Save()
        ' Returns without saving if the name or description is empty (focus moves to that box) or
        ' if no items were added (no message is shown); Finally still restores the cursor on these
        ' early exits.
        WaitCursor()
        Try
            If Me.tbxPlanName.Text = "" Then
                tbxPlanName.Focus()
                Exit Sub
            End If

            If Me.tbxDesc.Text = "" Then
                tbxDesc.Focus()
                Exit Sub
            End If

            If Me.lstviewContractPlans.Items.Count = 0 Then
                Exit Sub
            End If

            ' Header and item inserts share one transaction on VJDBConn, so a failure in any
            ' insert rolls back everything and no plan header is left without its items.
            Dim myTrans As OleDbTransaction = VJDBConn.BeginTransaction
            Try

                Dim strSQL As String
                'Creating pakage.......
                strSQL = "INSERT INTO VJ_CONTRACT_PLANS (PLAN_NAME, PLAN_DESC) VALUES (?, ?)"

                'Executing SQL statement....
                Dim mycmd As New OleDbCommand(strSQL, VJDBConn)
                mycmd.Parameters.AddWithValue("@PLAN_NAME", tbxPlanName.Text)
                mycmd.Parameters.AddWithValue("@PLAN_DESC", tbxDesc.Text)
                'Passing Transaction....
                mycmd.Transaction = myTrans
                Dim i2 As Int16 = mycmd.ExecuteNonQuery

                'Getting newly created ID.......
                strSQL = "SELECT @@IDENTITY"

                'Executing SQL statement....
                Dim mycmd2 As New OleDbCommand(strSQL, VJDBConn)
                'Passing Transaction....
                mycmd2.Transaction = myTrans
                ' @@IDENTITY on the same connection returns the autonumber just made by the header
                ' insert, and it becomes PLAN_ID for every item row; it must run right after that
                ' insert, before any other insert on the connection.
                Dim i As Integer = mycmd2.ExecuteScalar

                'Inserting pakage items.......
                Dim mycmd3 As New OleDbCommand
                mycmd3.Connection = VJDBConn
                'Passing Transaction....
                mycmd3.Transaction = myTrans

                ' OleDb parameters are bound by position, so the AddWithValue order must match the
                ' ? order. The reused command is cleared each pass so the values do not pile up.
                For j As Integer = 0 To lstviewContractPlans.Items.Count - 1
                    strSQL = "INSERT INTO VJ_CONTRACT_PLAN_ITEMS (PLAN_ID, CATEGORY_ID, RENTL_PRICE) VALUES (?, ?, ?)"

                    mycmd3.CommandText = strSQL
                    mycmd3.Parameters.Clear()
                    mycmd3.Parameters.AddWithValue("@PLAN_ID", i)
                    mycmd3.Parameters.AddWithValue("@CATEGORY_ID", lstviewContractPlans.Items(j).SubItems(3).Text)
                    ' Column 2 holds the currency-formatted price, and CDbl reads it back under
                    ' the current culture, e.g. "$7.50" becomes 7.5.
                    mycmd3.Parameters.AddWithValue("@RENTL_PRICE", CDbl(lstviewContractPlans.Items(j).SubItems(2).Text))
                    i2 = mycmd3.ExecuteNonQuery
                Next

                'Commiting action...
                myTrans.Commit()

                'Setting form to a readonly state....
                grpPlanDesc.Enabled = False
                ' Disabling cmdSave also marks success for cmdSaveAndClose_Click; only cmdNew
                ' stays usable to start another plan.
                grpPlanItems.Enabled = False
                lstviewContractPlans.Enabled = False
                cmdSaveAndClose.Enabled = False
                cmdSave.Enabled = False
                cmdNew.Enabled = True

            Catch ex As Exception
                myTrans.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving a Contract Plan", Me.Name.ToString)
            End Try

        Catch q As Exception
            ' Catches failures outside the inner block, such as BeginTransaction itself failing.
            AppErrors(q.Message, q.Source.ToString, "Saving Contract Plan", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    'Check if an item is already added.....
    Private Function IsItemAdded(ByVal Category As String) As Boolean
        ' Matches on the displayed category name in column 1 using an exact string compare, and
        ' scans the whole list without stopping at the first hit.
        Dim Count As Integer
        IsItemAdded = False
        'Check whether exists.....
        For Count = 0 To lstviewContractPlans.Items.Count - 1
            If lstviewContractPlans.Items(Count).SubItems(1).Text = Category Then
                IsItemAdded = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Each row gets an empty column 0, the category name in 1, the price as currency in 2 and the
    ''' category ID in 3; Save and IsItemAdded read these positions, so their order must stay fixed.
    ''' </summary>
    Private Sub AddItems()
        WaitCursor()
        Try
            If cmdRentalCat.Text = "" Then
                cmdRentalCat.Focus()
                BallonError("Video Junky", "Please select a category", cmdRentalCat)
                Exit Sub
            End If
            If tbxPrice.Text = "" Then
                tbxPrice.Focus()
                BallonError("Video Junky", "Please enter the Price", tbxPrice)
                Exit Sub
            End If
            ' Duplicates are caught by name, so each category can appear in a plan at most once.
            If IsItemAdded(cmdRentalCat.Text) Then
                BallonError("Video Junky", "This category is already added", cmdRentalCat)
                Exit Sub
            End If

            Me.lstviewContractPlans.Items.Add("")
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(cmdRentalCat.Text)
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(FormatCurrency(tbxPrice.Text, 2))
            ' SelectedValue is the CATEGORY_ID from the data table bound in GetCategories.
            lstviewContractPlans.Items(lstviewContractPlans.Items.Count - 1).SubItems.Add(cmdRentalCat.SelectedValue)

        Catch r As Exception
            AppErrors(r.Message, r.Source.ToString, "Adding Category Items to Plan", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        Call AddItems()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        'Calling validation...
        Call Save()
    End Sub

    ''' <summary>
    ''' Save reports its own errors and never throws, so the form closes only when cmdSave was
    ''' disabled, which happens only after a commit.
    ''' </summary>
    Private Sub cmdSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        'Calling validation...
        Call Save()
        'Closing Form...
        If Not cmdSave.Enabled Then Me.Close()

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    'Validating Prices......
    Private Sub tbxPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxPrice.Validating
        Try
            'Setting currency
            If IsNumeric(tbxPrice.Text) Then
                ' Numeric input is shown as currency, e.g. "7.5" becomes "$7.50" under a dollar
                ' culture; non-numeric text is not cancelled here because Leave, which fires
                ' before Validating, has already restored TempVal.
                tbxPrice.Text = FormatCurrency(tbxPrice.Text, 2)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub

    'Save current value on entry by user....
    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Leave
        Try
            If tbxPrice.Text = "" Or Not IsNumeric(tbxPrice.Text) = True Then
                ' TempVal is a Double, so it comes back as plain text (7.5 gives "7.5"), and
                ' Validating then formats it as currency.
                tbxPrice.Text = TempVal
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Enter
        Try
            If IsNumeric(tbxPrice.Text) Then
                ' The box usually holds currency text such as "$7.50", which VB's numeric
                ' conversion accepts, storing 7.5.
                TempVal = tbxPrice.Text
            End If
            'Then clear text
            tbxPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        WaitCursor()
        Try
            ' Opens a fresh, empty instance as an MDI child of MainForm and then closes this
            ' locked form.
            Dim NewFrm As frmContractPlans_New = New frmContractPlans_New
            With NewFrm
                .MdiParent = MainForm
                .Show()
            End With
            Me.Close()
        Catch h As Exception

        Finally
            RestoreCursor()
        End Try
    End Sub
End Class
