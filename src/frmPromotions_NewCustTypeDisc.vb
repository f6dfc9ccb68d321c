' Lets the user create a customer-type discount promotion. LoadCustomerTypes fills the type combo
' from the lookup table, and Save validates the inputs before inserting one VJ_RENTAL_PROMOTIONS
' row. After a successful save, Save disables the save buttons and input groups, and the
' Save-and-Close handler reads that state. The colour scheme is re-read from the config file on
' load and on every activation.
Imports System.Data.OleDb

Public Class frmPromotions_NewCustTypeDisc

    Private Sub frmPromotions_CustTypeDiscounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        Call SetColourScheme()
    End Sub

    Private Sub frmPromotions_CustTypeDiscounts_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Re-applies the scheme each time the form gains focus, so config changes made while it was
    ''' open take effect.
    ''' </summary>
    Private Sub frmPromotions_CustTypeDiscounts_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Call SetColourScheme()
    End Sub

    'Colour Scheme
    Friend Sub SetColourScheme()

        Try
            Dim cfg As New clsConfigSettingClass
            Dim VbCtron As Control
            ' The config file sits beside the executable and is re-read on every call, nothing is
            ' cached.
            cfg.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            Dim Dir As String
            ' Only the exact string TRUE applies a scheme; any other value leaves the controls as
            ' designed.
            If cfg.MyGet("EnableColourScheme") = "TRUE" Then
                If cfg.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(cfg.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the panel's direct children are recoloured; controls nested inside
                ' containers keep their colour.
                For Each VbCtron In BlendPanel1.Controls
                    VbCtron.ForeColor = ColorTranslator.FromHtml(cfg.MyGet("FontColour"))

                Next

                Dir = cfg.MyGet("BlendDir")
                ' A BlendDir value matching none of these cases leaves the panel's current blend
                ' unchanged.
                Select Case Dir
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(cfg.MyGet("StartColour")), ColorTranslator.FromHtml(cfg.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(cfg.MyGet("StartColour")), ColorTranslator.FromHtml(cfg.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cfg.MyGet("StartColour")), ColorTranslator.FromHtml(cfg.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cfg.MyGet("StartColour")), ColorTranslator.FromHtml(cfg.MyGet("EndColour")))
                End Select


                Me.Refresh()
            End If

        Catch ex As Exception
            ' Any failure, such as an unparsable colour string, is reported here and the rest of
            ' the scheme is skipped.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub LoadCustomerTypes()
        Try
            Dim SQL As String
            SQL = "SELECT * FROM  VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
            ' Fill opens and closes VJDBConn itself if it is closed.
            Dim CustDA As New OleDbDataAdapter(SQL, VJDBConn)
            Dim CustDS As New DataSet
            CustDA.Fill(CustDS)
            ' The combo binds to the first table, and each item shows the ListItem column.
            cmbCustType.DataSource = CustDS.Tables(0)
            cmbCustType.DisplayMember = "ListItem"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Save()
        WaitCursor()

        Try
            ' The checks run in this order, and the first one that fails focuses its control,
            ' shows a balloon and returns without inserting.
            If cmbCustType.Text = "" Then
                cmbCustType.Focus()
                BallonError("Video Junky", "Please select a customer type", cmbCustType)
                Exit Sub
            End If

            If tbxDisc.Text = "" Then
                tbxDisc.Focus()
                BallonError("Video Junky", "Please enter the discount %", tbxDisc)
                Exit Sub
            End If

            If Not IsNumeric(tbxDisc.Text) Then
                tbxDisc.Focus()
                BallonError("Video Junky", "Please enter a numric discount value (between 0 and 100)", tbxDisc)
                Exit Sub
            End If

            If cmdApply_To.Text = "" Then
                cmdApply_To.Focus()
                BallonError("Video Junky: Missing Info", "Please select which customers this discount should be applied to.", cmdApply_To)
                Exit Sub
            End If


            ' CInt rounds, so 100.4 becomes 100 and passes while 100.6 becomes 101 and is
            ' rejected; -0.5 fails through CDbl.
            If CDbl(tbxDisc.Text) < 0 Or CInt(tbxDisc.Text) > 100 Then
                tbxDisc.Focus()
                BallonError("Video Junky", "Invalid %. Please enter a numric discount value (between 0 and 100)", tbxDisc)

                Exit Sub
            End If

            Dim SQL As String
            ' Day flags are concatenated as the Boolean text True or False; the last three values
            ' are positional placeholders.
            SQL = "INSERT INTO VJ_RENTAL_PROMOTIONS (PROMO_NAME, MON, TUE, WED, THUR, FRI, SAT, SUN, Discount, CustType, APPLY_TO)" & _
                  "  VALUES ('CUSTOMER TYPE', " & chbMon.Checked & ", " & chbTue.Checked & ", " & chbWed.Checked & ", " & chbThur.Checked & ", " & chbFri.Checked & ", " & chbSat.Checked & ", " & chbSun.Checked & ", ? ,?, ? )"

            ' Unlike Fill, ExecuteNonQuery needs VJDBConn already open, otherwise it throws into
            ' the handler below.
            Dim cmd As New OleDbCommand(SQL, VJDBConn)
            ' OleDb binds placeholders by position, not by name, so these must be added in the
            ' column order Discount, CustType, APPLY_TO.
            cmd.Parameters.AddWithValue("Discount", tbxDisc.Text)
            cmd.Parameters.AddWithValue("CustType", cmbCustType.Text)
            cmd.Parameters.AddWithValue("APPLY_TO", cmdApply_To.Text)
            Dim recsAffected As Short
            recsAffected = cmd.ExecuteNonQuery()
            ' Locking the inputs after a successful insert stops the same promotion from being
            ' saved twice.
            cmdSave.Enabled = False
            cmdSaveAndClose.Enabled = False
            grpSettings.Enabled = False
            grpDaysActive.Enabled = False

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Promotion", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    Private Sub cmdSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAndClose.Click
        ' Save handles its own errors and validation stops, so Close runs only when a row was
        ' saved (Save disables this button on success).
        Call Save()
        If Not cmdSaveAndClose.Enabled Then
            Me.Close()
        End If
    End Sub
End Class
