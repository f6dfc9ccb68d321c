' Form for adding a cross-category rental promotion, where a number of items drawn from two rental
' categories qualifies on chosen weekdays. On load it applies the configured colour scheme and
' fills both category lists from VJ_RENTAL_CATEGORIES. Save validates the inputs, inserts one
' VJ_RENTAL_PROMOTIONS row and then locks the form. Save-and-close checks whether the Save button
' was disabled to tell whether that insert went through.
Imports System.Data.OleDb

Public Class frmPromotions_NewCrossRentalPromo

    ''' <summary>
    ''' Selecting index 0 means cmdApply_To always has text for the APPLY_TO column, even if the
    ''' user never touches it.
    ''' </summary>
    Private Sub frmPromotions_NewRentalPromo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        cmdApply_To.SelectedIndex = 0
        GetCategories()
    End Sub

    Private Sub frmPromotions_NewRentalPromo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
#Region "ColourScheme"
    ''' <summary>
    ''' Styling happens only when EnableColourScheme is exactly "TRUE". A BlendDir value other than
    ''' the four names handled leaves the existing blend unchanged. Any failure, such as a colour
    ''' string ColorTranslator.FromHtml cannot parse, skips the remaining steps and is reported
    ''' through AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim xmlConfig As New clsConfigSettingClass
            'define the document name for XML Document.
            xmlConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If xmlConfig.MyGet("EnableColourScheme") = "TRUE" Then

                'CommandBar
                If xmlConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(xmlConfig.MyGet("ToolbarColour"))
                Else

                    CommandBar1.CustomBackground = False
                End If

                ' Only direct children of BlendPanel1 get the font colour, so controls nested
                ' inside its group boxes keep their own colour.
                For Each ctl As Control In BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(xmlConfig.MyGet("FontColour"))
                Next

                Dim strBlend As String
                'Blend
                strBlend = xmlConfig.MyGet("BlendDir")
                If strBlend = "Horizontal" Then

                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(xmlConfig.MyGet("StartColour")), ColorTranslator.FromHtml(xmlConfig.MyGet("EndColour")))
                ElseIf strBlend = "Vertical" Then

                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(xmlConfig.MyGet("StartColour")), ColorTranslator.FromHtml(xmlConfig.MyGet("EndColour")))
                ElseIf strBlend = "ForwardDiagonal" Then

                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(xmlConfig.MyGet("StartColour")), ColorTranslator.FromHtml(xmlConfig.MyGet("EndColour")))
                ElseIf strBlend = "BackwardDiagonal" Then

                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(xmlConfig.MyGet("StartColour")), ColorTranslator.FromHtml(xmlConfig.MyGet("EndColour")))
                End If
                Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Name.ToString)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The same adapter fills two separate DataSets, so each combo gets its own DataTable. Binding
    ''' both combos to one table would make them share a currency position, so picking a category in
    ''' one would change the other.
    ''' </summary>
    Private Sub GetCategories()
        Try


            Dim Da As New OleDb.OleDbDataAdapter("Select * From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim ds As New DataSet
            Da.Fill(ds)
            cmdRentalCat1.DataSource = ds.Tables(0)
            cmdRentalCat1.DisplayMember = "RENTL_CATEGORY"
            ' CATEGORY_ID is the ValueMember, so SelectedValue later yields the id rather than the
            ' displayed name.
            cmdRentalCat1.ValueMember = "CATEGORY_ID"

            Dim ds2 As New DataSet
            Da.Fill(ds2)
            cmdRentalCat2.DataSource = ds2.Tables(0)
            cmdRentalCat2.DisplayMember = "RENTL_CATEGORY"
            cmdRentalCat2.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any failed check leaves through Exit Sub before the insert, so the buttons stay enabled and
    ''' the form remains editable.
    ''' </summary>
    Private Sub Save()
        WaitCursor()

        Try
            Dim oComm As OleDb.OleDbCommand
            Dim sSQL As String
            Dim iReturn As Short

            ' Input such as "3" passes. An empty box or text such as "3a" moves focus back to the
            ' box and shows a balloon.
            If tbxNoOfItems.Text = "" Or IsNumeric(tbxNoOfItems.Text) = False Then
                tbxNoOfItems.Focus()
                BallonError("", "Please enter the number of items", tbxNoOfItems)
                Exit Sub
            End If
            If cmdRentalCat2.Text = "" Then
                cmdRentalCat2.Focus()
                BallonError("", "Please enter the number of rental days", cmdRentalCat1)
                Exit Sub
            End If
            If cmdRentalCat1.Text = "" Then
                cmdRentalCat1.Focus()
                BallonError("", "Please select the first rental category", cmdRentalCat1)
                Exit Sub
            End If

            ' OleDb placeholders are positional and the "@" names are ignored. The AddWithValue
            ' calls must therefore follow the column order after the fixed PROMO_NAME literal:
            ' eleven markers for eleven values.
            sSQL = "INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, NO_OF_ITEMS,CATEGORY_1,CATEGORY_2, MON, TUE, WED, THUR, FRI, SAT, SUN, APPLY_TO) " & _
                    " VALUES (" & "'CROSS CATEGORY', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            oComm = New OleDbCommand(sSQL, VJDBConn)
            oComm.Parameters.AddWithValue("@NO_OF_ITEMS", tbxNoOfItems.Text)
            oComm.Parameters.AddWithValue("@CATEGORY_1", cmdRentalCat1.SelectedValue)
            oComm.Parameters.AddWithValue("@CATEGORY_2", cmdRentalCat2.SelectedValue)
            ' Each weekday column receives the checkbox's Boolean state.
            oComm.Parameters.AddWithValue("@MON", chbMon.Checked)
            oComm.Parameters.AddWithValue("@TUE", chbTue.Checked)
            oComm.Parameters.AddWithValue("@WED", chbWed.Checked)
            oComm.Parameters.AddWithValue("@THUR", chbThur.Checked)
            oComm.Parameters.AddWithValue("@FRI", chbFri.Checked)
            oComm.Parameters.AddWithValue("@SAT", chbSat.Checked)
            oComm.Parameters.AddWithValue("@SUN", chbSun.Checked)
            oComm.Parameters.AddWithValue("@APPLY_TO", cmdApply_To.Text)
            iReturn = oComm.ExecuteNonQuery
            ' These controls are disabled only after ExecuteNonQuery returns without an exception.
            ' This blocks a second insert of the same promotion and is the success signal
            ' cmdSaveAndClose_Click relies on.
            cmdSave.Enabled = False
            cmdSaveAndClose.Enabled = False
            grpSettings.Enabled = False
            grpDaysActive.Enabled = False
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Promotion", Name.ToString)
        End Try
    End Sub
#Region "Toolbar"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        Save()
        ' The form closes only when Save disabled cmdSave. After a validation failure or an error
        ' the form stays open for correction.
        If Not cmdSave.Enabled Then Close()
    End Sub
#End Region

End Class
