''' <summary>
''' Edits one rental item record: the user changes its type, cost price, tag number, active state,
''' inactive reason and total income, and the form writes them to VJ_RENTAL_ITEMS with a single
''' UPDATE keyed on the item id box. Loading styles the form and applies any colour scheme from the
''' application's config file. The save button, the save menu item and the enter button all lead to
''' DoSave. After a successful save, the save button is disabled, so the menu and enter routes do
''' nothing until the form is reopened. The money boxes share an Enter/Leave/Validating cycle that
''' keeps the last numeric value in tempval or tempIncome, so a box that is left empty or
''' non-numeric gets that value back.
''' </summary>
Public Class frmRentals_Edit_EditItem

    ''' <summary>
    ''' Holds the numeric value of the cost price box when it was last entered with numeric
    ''' text.
    ''' </summary>
    Private tempval As Double

    ''' <summary>
    ''' Holds the numeric value of the total income box when it was last entered with numeric text.
    ''' </summary>
    Private tempIncome As Double

    Private Sub frmRentals_Edit_EditItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)

        SetColourScheme()

    End Sub

    ''' <summary>
    ''' A checked box means the item is active and needs no reason, so the reason controls are
    ''' hidden and the form shrinks to height 176. Unchecking shows them, moves focus to the reason
    ''' box and grows the form to 256 so the box fits.
    ''' </summary>
    Private Sub chbActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbActive.CheckedChanged

        WaitCursor()

        Try

            If chbActive.Checked = True Then

                Me.Size = New Size(368, 176)

                tbxReason.Visible = False
                lblReason.Visible = False

            Else

                tbxReason.Visible = True
                lblReason.Visible = True
                tbxReason.Focus()

                Me.Size = New Size(368, 256)

            End If


        Catch errs As Exception

            AppErrors(errs.Message, errs.Source.ToString, "Activating Rental Item", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        WaitCursor()

        DoSave()

    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        WaitCursor()

        ' The save button is disabled after a successful save, and this check keeps the menu
        ' shortcut from writing the record again.
        If cmdSave.Enabled Then
            DoSave()
        End If

    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click

        WaitCursor()

        Closeform()

    End Sub

    Private Sub cmdEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnter.Click

        WaitCursor()

        ' This uses the same guard as the menu item, so Enter cannot save twice.
        If cmdSave.Enabled Then
            DoSave()
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        WaitCursor()

        Closeform()

    End Sub

    ''' <summary>
    ''' This is Friend so other forms in the assembly can reapply the scheme after the config
    ''' changes. Nothing changes unless EnableColourScheme reads exactly "TRUE". Colours are parsed
    ''' with ColorTranslator.FromHtml, so a malformed colour value throws and is reported through
    ''' AppErrors. Any colours already applied before that point stay in place.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim clsColours As New clsConfigSettingClass
            clsColours.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If clsColours.MyGet("EnableColourScheme") = "TRUE" Then

                If clsColours.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(clsColours.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the panel's direct child controls get the font colour. Controls nested
                ' inside a child container keep their own colour.
                For Each ctl As Control In Me.BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(clsColours.MyGet("FontColour"))
                Next

                ' If BlendDir is not one of the four known names, the panel keeps its current
                ' blend.
                Select Case clsColours.MyGet("BlendDir")


                    Case "Horizontal"

                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("StartColour")), _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("EndColour")))


                    Case "Vertical"


                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("StartColour")), _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("EndColour")))


                    Case "ForwardDiagonal"

                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("StartColour")), _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("EndColour")))

                    Case "BackwardDiagonal"

                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("StartColour")), _
                                                                        ColorTranslator.FromHtml(clsColours.MyGet("EndColour")))

                End Select

                Me.Refresh()

            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order (type, cost, tag, then reason only when inactive). The first
    ''' empty field gets focus and a balloon, and the save stops there. Total income is not checked
    ''' here. If either money box holds text CDbl cannot convert, the exception is caught and
    ''' reported, and no row is updated.
    ''' </summary>
    Private Sub DoSave()

        WaitCursor()

        Try

            If cmbType.Text = "" Then
                cmbType.Focus()
                BallonError("Video Junky", "Please select rental type", cmbType)
                Exit Sub
            End If

            If tbxCostPrice.Text = "" Then
                tbxCostPrice.Focus()
                BallonError("Video Junky", "Please enter the cost price.", tbxCostPrice)
                Exit Sub
            End If

            If tbxTagNo.Text = "" Then
                tbxTagNo.Focus()
                BallonError("Video Junky", "Please enter the tag number.", tbxTagNo)
                Exit Sub
            End If

            If chbActive.Checked = False And tbxReason.Text = "" Then
                tbxReason.Focus()
                BallonError("Video Junky", "Please enter the the reason for de-activating this Item", tbxReason)
                Exit Sub
            End If

            ' OleDb binds "?" placeholders by position, not by name. The AddWithValue calls below
            ' must stay in the same order as the SET list and then ITEM_ID. Reordering either side
            ' writes values into the wrong columns.
            Dim cmdRentItem As New OleDb.OleDbCommand("UPDATE VJ_RENTAL_ITEMS " & _
                                                                "SET INACTIVE_REASON = ?" & _
                                                                ", ITEM_COST = ?" & _
                                                                ", ITEM_REF = ?" & _
                                                                ", ITEM_STATUS = ?" & _
                                                                ", ITEM_TYPE = ?" & _
                                                                ", TOTAL_INCOME = ?" & _
                                                                " WHERE (ITEM_ID = ?)", VJDBConn)
            ' The reason text is written even when the item is active and the reason box is
            ' hidden. Whatever text it holds is stored.
            cmdRentItem.Parameters.AddWithValue("@INACTIVE_REASON", tbxReason.Text)
            cmdRentItem.Parameters.AddWithValue("@ITEM_COST", CDbl(tbxCostPrice.Text))
            cmdRentItem.Parameters.AddWithValue("@ITEM_REF", tbxTagNo.Text)
            ' ITEM_STATUS receives the checkbox state as a Boolean, so True means active.
            cmdRentItem.Parameters.AddWithValue("@ITEM_STATUS", chbActive.Checked)
            cmdRentItem.Parameters.AddWithValue("@ITEM_TYPE", cmbType.Text)
            cmdRentItem.Parameters.AddWithValue("@TOTAL_INCOME", CDbl(tbxTotalIncome.Text))
            cmdRentItem.Parameters.AddWithValue("@ITEM_ID", tbxItemId.Text)

            Dim effectrecs As Short = cmdRentItem.ExecuteNonQuery


            ' Locking these fields after the write marks the edit as finished. The disabled save
            ' button is also what blocks the menu and enter paths.
            cmdSave.Enabled = False
            cmbType.Enabled = False
            tbxCostPrice.Enabled = False
            tbxTagNo.Enabled = False
            chbActive.Enabled = False

        Catch errs As Exception

            AppErrors(errs.Message, errs.Source.ToString, "Saving Rental Item", Me.Name.ToString)

        End Try

    End Sub

    Private Sub Closeform()

        Me.Close()

    End Sub

    ''' <summary>
    ''' The box is always cleared so the user can type a new value. The old value is kept only if it
    ''' was numeric; otherwise tempval keeps its earlier value, which is 0 before any numeric entry.
    ''' </summary>
    Private Sub tbxCostPrice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Enter

        Try

            If IsNumeric(tbxCostPrice.Text) Then tempval = CDbl(tbxCostPrice.Text)

            tbxCostPrice.Text = ""

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxCostPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCostPrice.Leave

        Try

            ' Leave fires before Validating. For example, with the box at "12.5": Enter stores
            ' 12.5 and clears the box. If the user types "abc", Leave puts back "12.5", and
            ' Validating then formats it as currency.
            If tbxCostPrice.Text = "" Or Not IsNumeric(tbxCostPrice.Text) Then
                tbxCostPrice.Text = CStr(tempval)
            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxCostPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxCostPrice.Validating

        Try

            If IsNumeric(tbxCostPrice.Text) Then
                ' The value is formatted as currency with two decimals. The symbol and grouping
                ' come from the system's regional settings, because every TriState argument is
                ' UseDefault.
                tbxCostPrice.Text = FormatCurrency(tbxCostPrice.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Cost Price", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxTotalIncome_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxTotalIncome.Validating

        Try

            ' This formats total income the same way as cost price, after its own Leave step has
            ' restored a previous value where needed.
            If IsNumeric(tbxTotalIncome.Text) Then
                tbxTotalIncome.Text = FormatCurrency(tbxTotalIncome.Text, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxTotalIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Leave

        Try

            ' An empty or non-numeric entry is replaced with tempIncome, which is 0 until the box
            ' has been entered with numeric text.
            If tbxTotalIncome.Text = "" Or Not IsNumeric(tbxTotalIncome.Text) Then
                tbxTotalIncome.Text = CStr(tempIncome)
            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxTotalIncome_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxTotalIncome.Enter

        Try

            ' Unlike cost price, this box is cleared only when its text is numeric. Non-numeric
            ' text stays in place for the user to correct, and Leave then replaces it.
            If IsNumeric(tbxTotalIncome.Text) Then
                tempIncome = CDbl(tbxTotalIncome.Text)
                tbxTotalIncome.Text = ""
            End If

        Catch errs As Exception
            AppErrors(errs.Message, errs.Source.ToString, "Validaing Total Income", Me.Name.ToString)
        End Try

    End Sub

End Class
