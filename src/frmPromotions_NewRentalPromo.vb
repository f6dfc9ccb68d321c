' A form for creating a rental promotion: the user picks a category, item count, rental days,
' total price, active weekdays and an apply-to option, and one row is inserted into
' VJ_RENTAL_PROMOTIONS. Load applies the configured colour scheme, preselects the apply-to option,
' fills the category list and shows a formatted zero price. The price box's Enter, Leave and
' Validating handlers share TempVal so that leaving the box blank restores the last numeric price.
' After a successful insert, Save disables the save buttons and input groups, and save-and-close
' reads that state to decide whether to close.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports NETXP.Controls.Bars

Public Class frmPromotions_NewRentalPromo
    ''' <summary>
    ''' Last numeric price captured on entering the price box, restored by its Leave handler; starts
    ''' at 0.
    ''' </summary>
    Dim TempVal As Double


    Private Sub frmPromotions_NewRentalPromo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(CType(Me, Form))

        Me.SetColourScheme()
        ' Gives the Apply_to column a starting value from the first list entry.
        cmbApply_To.SelectedIndex = 0
        Me.GetCategories()
        ' Starting numeric lets the first Enter capture 0 into TempVal.
        tbxPrice.Text = FormatCurrency(0)

    End Sub



    Private Sub frmPromotions_NewRentalPromo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


    Friend Sub SetColourScheme()
        Try

            Dim CS As New clsConfigSettingClass
            CS.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            ' Nothing is restyled unless the config flag reads exactly TRUE.
            If CS.MyGet("EnableColourScheme") = "TRUE" Then
                'MENUS
                If CS.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(CS.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If


                'FORM
                Dim ctrl As Control
                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' are not reached.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(CS.MyGet("FontColour"))

                Next
                Dim BlendDir As String = CS.MyGet("BlendDir")
                ' An unrecognised BlendDir leaves the panel's current blend unchanged.
                If BlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(CS.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(CS.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(CS.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(CS.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(CS.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(CS.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(CS.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(CS.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If

        Catch ex As Exception
            ' Any exception, such as from a colour value, stops the remaining styling steps and is
            ' reported here.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub


    Private Sub GetCategories()
        Try
            ' Fill opens VJDBConn itself if it is closed and returns it to its prior state.
            Dim Da As New OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim DS As New DataSet
            Da.Fill(DS)
            Me.cmdRentalCat.DataSource = DS.Tables(0)
            cmdRentalCat.DisplayMember = "RENTL_CATEGORY"
            ' SelectedValue, used by Save for CATEGORY_1, therefore comes from CATEGORY_ID.
            cmdRentalCat.ValueMember = "CATEGORY_ID"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Save()
        WaitCursor()
        Try
            'validation
            If tbxNoOfItems.Text = "" Or IsNumeric(tbxNoOfItems.Text) = False Then
                tbxNoOfItems.Focus()
                BallonError("", "Please enter the number of items", tbxNoOfItems)
                Exit Sub
            End If
            If tbxDays.Text = "" Or IsNumeric(tbxDays.Text) = False Then
                tbxDays.Focus()
                BallonError("", "Please enter the number of rental days", tbxDays)
                Exit Sub
            End If
            ' A currency-formatted price such as $12.50 passes IsNumeric, and CDbl below reads it
            ' as 12.5.
            If tbxPrice.Text = "" Or IsNumeric(tbxPrice.Text) = False Then
                tbxPrice.Focus()
                BallonError("", "Please enter the total price", tbxPrice)
                Exit Sub
            End If

            ' OleDb binds the ? markers by position, not by name, so the parameters must be added
            ' in this column order; PROMO_NAME is always the fixed text.
            Dim SQLStr As String = "INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, NO_OF_ITEMS,CATEGORY_1, RENTAL_DAYS, TOTAL_PRICE, MON, TUE, WED, THUR, FRI, SAT, SUN, Apply_to) " & _
                      " VALUES ('RENTAL PROMOTIONS', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"


            Dim cmd As New OleDbCommand(SQLStr, VJDBConn)
            cmd.Parameters.AddWithValue("@NO_OF_ITEMS", CDbl(tbxNoOfItems.Text))
            cmd.Parameters.AddWithValue("@CATEGORY_1", cmdRentalCat.SelectedValue)
            cmd.Parameters.AddWithValue("@RENTAL_DAYS", CDbl(tbxDays.Text))
            cmd.Parameters.AddWithValue("@TOTAL_PRICE", CDbl(tbxPrice.Text))
            cmd.Parameters.AddWithValue("@MON", chbMon.Checked)
            cmd.Parameters.AddWithValue("@TUE", chbTue.Checked)
            cmd.Parameters.AddWithValue("@WED", chbWed.Checked)
            cmd.Parameters.AddWithValue("@THUR", chbThur.Checked)
            cmd.Parameters.AddWithValue("@FRI", chbFri.Checked)
            cmd.Parameters.AddWithValue("@SAT", chbSat.Checked)
            cmd.Parameters.AddWithValue("@SUN", chbSun.Checked)
            cmd.Parameters.AddWithValue("@Apply_to", cmbApply_To.Text)
            ' Unlike Fill, ExecuteNonQuery needs VJDBConn already open.
            Dim I As Int16 = cmd.ExecuteNonQuery
            ' Locking the form after the insert stops the same promotion being saved twice and
            ' tells cmdSaveAndClose_Click the save succeeded.
            cmdSave.Enabled = False
            cmdSaveAndClose.Enabled = False
            Me.grpSettings.Enabled = False
            Me.grpDaysActive.Enabled = False

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Promotion", Me.Name.ToString)
        End Try
    End Sub


    'TOOLBAR EVENT HANDLERS
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


    Private Sub cmdSaveAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        Save()
        ' Save leaves this button enabled when validation fails or an error is caught, so the form
        ' stays open for correction.
        If Not cmdSaveAndClose.Enabled Then
            Me.Close()
        End If
    End Sub

    Private Sub tbxPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxPrice.Validating
        Try
            If IsNumeric(tbxPrice.Text) = True Then
                ' For example, 12.5 becomes $12.50 under a US locale.
                tbxPrice.Text = FormatCurrency(tbxPrice.Text)
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Leave
        Try
            ' Leave runs before Validating, so a restored value is then currency-formatted by
            ' tbxPrice_Validating.
            If tbxPrice.Text = "" Or IsNumeric(tbxPrice.Text) = False Then
                ' For example, entering a box showing $12.50 stores 12.5 and clears it; leaving it
                ' empty writes 12.5 back.
                tbxPrice.Text = TempVal
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPrice.Enter
        Try
            ' A non-numeric entry leaves the previous TempVal in place.
            If IsNumeric(tbxPrice.Text) = True Then
                TempVal = CDbl(tbxPrice.Text)
            End If
            ' Clearing the box lets the user type a fresh price without deleting the formatted
            ' text.
            tbxPrice.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Price", Me.Name.ToString)
        End Try
    End Sub
End Class
