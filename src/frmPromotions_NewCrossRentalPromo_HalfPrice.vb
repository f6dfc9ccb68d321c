' Collects the settings for a half-price promotion that spans two rental categories and stores it
' as one row in VJ_RENTAL_PROMOTIONS. On load, the form is styled, the optional colour scheme is
' read from the config file, the apply-to choice is set to its first entry, and both category
' lists are filled from the same table. Save checks the inputs, inserts the row with positional
' parameters, and then locks the buttons and settings groups. Save-and-close uses that disabled
' state to tell whether the insert succeeded.
Imports VB = Microsoft.VisualBasic


Public Class frmPromotions_NewCrossRentalPromo_HalfPrice

    ''' <summary>
    ''' Setting SelectedIndex to 0 needs cmbApply_To to already hold at least one item. This line
    ''' sits outside any Try, so an empty list would raise the error straight out of Load.
    ''' </summary>
    Private Sub frmPromotions_NewRentalPromo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        cmbApply_To.SelectedIndex = 0
        GetCategories()

    End Sub

    Private Sub frmPromotions_NewRentalPromo_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Styling happens only when EnableColourScheme reads exactly "TRUE". If any step throws, for
    ''' example on a colour string FromHtml cannot parse, AppErrors reports it and the styling stays
    ''' partly applied.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim cs As New clsConfigSettingClass
            cs.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If cs.MyGet("EnableColourScheme") = "TRUE" Then
                If cs.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = Drawing.ColorTranslator.FromHtml(cs.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If


                ' Only the panel's direct child controls are recoloured. Controls nested inside a
                ' group box keep their own colour.
                For Each myc As Control In BlendPanel1.Controls
                    myc.ForeColor = Drawing.ColorTranslator.FromHtml(cs.MyGet("FontColour"))
                Next
                Dim blendstr As String
                blendstr = cs.MyGet("BlendDir")
                ' Any BlendDir value other than these four leaves the panel's current blend
                ' unchanged.
                If blendstr = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(cs.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(cs.MyGet("EndColour")))
                ElseIf blendstr = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(cs.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(cs.MyGet("EndColour")))
                ElseIf blendstr = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(cs.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(cs.MyGet("EndColour")))
                ElseIf blendstr = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(cs.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(cs.MyGet("EndColour")))
                End If

                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    Private Sub GetCategories()
        Try
            ' The adapter fills two separate DataSets so each combo gets its own table. If both
            ' were bound to one table in the same BindingContext, they would share a position, and
            ' picking a category in one would change the other.
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim dataset As New DataSet()
            adapter.Fill(dataset)
            Me.cmdRentalCat1.DataSource = dataset.Tables(0)
            Me.cmdRentalCat1.DisplayMember = "RENTL_CATEGORY"
            Me.cmdRentalCat1.ValueMember = "CATEGORY_ID"

            Dim dataset2 As New DataSet
            adapter.Fill(dataset2)
            Me.cmdRentalCat2.DataSource = dataset2.Tables(0)
            Me.cmdRentalCat2.DisplayMember = "RENTL_CATEGORY"
            Me.cmdRentalCat2.ValueMember = "CATEGORY_ID"



        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try

    End Sub
    Private Sub Save()
        SubMain.WaitCursor()

        Try

            ' IsNumeric also accepts fractions, so "2.5" passes here and CDbl later stores 2.5.
            If tbxNoOfItems.Text = "" Or IsNumeric(tbxNoOfItems.Text) = False Then

                tbxNoOfItems.Focus()
                Call BallonError("", "Please enter the number of items", tbxNoOfItems)
                Exit Sub
            End If
            If cmdRentalCat2.Text = "" Then

                cmdRentalCat2.Focus()
                Call BallonError("", "Please enter the number of rental days", cmdRentalCat1)
                Exit Sub
            End If
            ' The second category is checked before the first, so when both are empty, focus goes
            ' to the second.
            If cmdRentalCat1.Text = "" Then

                cmdRentalCat1.Focus()
                Call BallonError("", "Please select the first rental category", cmdRentalCat1)
                Exit Sub
            End If

            Dim str As String
            ' The promotion name is fixed in the SQL text. OleDb matches "?" placeholders by
            ' position and ignores parameter names, so the AddWithValue calls below must keep the
            ' same order as this column list.
            str = "INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, NO_OF_ITEMS,CATEGORY_1,CATEGORY_2, MON, TUE, WED, THUR, FRI, SAT, SUN, APPLY_TO) " & _
            " VALUES ('HALF PRICE', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            Dim dbcmd As New System.Data.OleDb.OleDbCommand(str, VJDBConn)
            dbcmd.Parameters.AddWithValue("@NO_OF_ITEMS", CDbl(tbxNoOfItems.Text))
            ' SelectedValue gives CATEGORY_ID because of the ValueMember set in GetCategories, not
            ' the category name that is shown.
            dbcmd.Parameters.AddWithValue("@CATEGORY_1", cmdRentalCat1.SelectedValue)
            dbcmd.Parameters.AddWithValue("@CATEGORY_2", cmdRentalCat2.SelectedValue)
            dbcmd.Parameters.AddWithValue("@MON", chbMon.Checked)
            dbcmd.Parameters.AddWithValue("@TUE", chbTue.Checked)
            dbcmd.Parameters.AddWithValue("@WED", chbWed.Checked)
            dbcmd.Parameters.AddWithValue("@THUR", chbThur.Checked)
            dbcmd.Parameters.AddWithValue("@FRI", chbFri.Checked)
            dbcmd.Parameters.AddWithValue("@SAT", chbSat.Checked)
            dbcmd.Parameters.AddWithValue("@SUN", chbSun.Checked)
            ' The stored APPLY_TO value is the combo's visible text, not its index.
            dbcmd.Parameters.AddWithValue("@APPLY_TO", cmbApply_To.Text)

            Dim RecordsAffected As Short
            RecordsAffected = dbcmd.ExecuteNonQuery()
            ' These lines run only when ExecuteNonQuery returns without throwing. Locking the form
            ' afterwards stops a second click from inserting a duplicate promotion.
            cmdSave.Enabled = False
            cmdSaveAndClose.Enabled = False

            grpSettings.Enabled = False
            grpDaysActive.Enabled = False

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Promotion", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        ' Save disables this button only after a successful insert, so a failed save stays open.
        Save()
        If Not cmdSaveAndClose.Enabled Then Me.Close()
    End Sub
End Class
