' This form adds a title to the coming-soon rental list. On load it applies an optional colour
' scheme from the config file beside the executable. It then binds the category and genre combo
' boxes to lookup tables read over the shared connection SubMain.VJDBConn. Save checks the title,
' inserts one row and clears the inputs so another title can be typed straight away. Both save
' buttons call Save and both close buttons close the form. Errors in the loaders and in Save are
' passed to SubMain.AppErrors instead of being thrown.
Imports System.Data.OleDb

Partial Public Class frmRentals_ComingSoon_Add

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' View over the genre lookup rows. It is the data source of cmbGenre, so the combo shows
    ''' whatever rows the view currently passes.
    ''' </summary>
    Private dv_Genre As New DataView

    ''' <summary>
    ''' Styling runs first, then the two lists are bound, so the combos are filled before the user
    ''' can press Save.
    ''' </summary>
    Private Sub frmRentals_ComingSoon_Add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        GetCategories()
        LoadRentalTypeList()
    End Sub
    Private Sub frmRentals_ComingSoon_Add_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    Friend Sub SetColourScheme()
        Try
            Dim config As New clsConfigSettingClass
            Dim ctrol As Control = Nothing

            config.DocumentName = System.Windows.Forms.Application.StartupPath & "\Video_Junky.config"
            ' Nothing is restyled unless EnableColourScheme is exactly "TRUE". The comparison is
            ' case-sensitive, so "true" is ignored.
            If config.MyGet("EnableColourScheme") = "TRUE" Then

                If config.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' Colours are stored as HTML colour strings and parsed by
                    ' ColorTranslator.FromHtml, for example "#FF0000" gives red.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(config.MyGet("ToolbarColour"))
                Else

                    Me.CommandBar1.CustomBackground = False
                End If
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them keep their own.
                For Each ctrol In Me.BlendPanel1.Controls
                    ctrol.ForeColor = ColorTranslator.FromHtml(config.MyGet("FontColour"))

                Next
                ' A BlendDir matching none of the four names leaves the panel's current blend
                ' unchanged.
                Dim BlendDir As String = config.MyGet("BlendDir")
                If BlendDir = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(config.MyGet("StartColour")), ColorTranslator.FromHtml(config.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(config.MyGet("StartColour")), ColorTranslator.FromHtml(config.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(config.MyGet("StartColour")), ColorTranslator.FromHtml(config.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then

                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(config.MyGet("StartColour")), ColorTranslator.FromHtml(config.MyGet("EndColour")))


                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            ' A bad setting, such as an unparsable colour string, lands here and the form keeps
            ' its default look.
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub
    Friend Sub GetCategories()
        Try
            Dim da As New OleDb.OleDbDataAdapter("Select RENTL_CATEGORY,CATEGORY_ID From VJ_RENTAL_CATEGORIES", SubMain.VJDBConn)
            Dim ds As New DataSet
            da.Fill(ds)
            Me.cmbItemCategory.DataSource = ds.Tables(0)
            Me.cmbItemCategory.DisplayMember = "RENTL_CATEGORY"
            ' Save stores the selected CATEGORY_ID, while the user sees the category name.
            Me.cmbItemCategory.ValueMember = "CATEGORY_ID"


            Exit Sub

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Loading Rental Categories", Me.Name.ToString)
            Exit Sub
        End Try
    End Sub
    Friend Sub LoadRentalTypeList()
        Try
            Dim da As New OleDb.OleDbDataAdapter("Select * From VJ_LIST_LOOKUPS WHERE Type = 'Genre'", SubMain.VJDBConn)
            Dim ds As New DataSet
            da.Fill(ds)
            Me.dv_Genre.Table = ds.Tables(0)
            ' The filter repeats the query's WHERE clause, so the view shows the same rows that
            ' were fetched.
            Me.dv_Genre.RowFilter = "Type = 'Genre'"
            Me.cmbGenre.DataSource = Me.dv_Genre
            ' No ValueMember is set, so Save stores the displayed ListItem text as the genre.
            Me.cmbGenre.DisplayMember = "ListItem"

            Exit Sub

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Loading Rental Type List", Me.Name.ToString)
            Exit Sub
        End Try
    End Sub
    Private Sub Save()
        SubMain.WaitCursor()
        Try
            Dim sqlInsert As String
            Dim cmd As OleDb.OleDbCommand
            ' An empty title stops the save. The Finally block still restores the cursor after
            ' this early exit.
            If Me.tbxTitle.Text = "" Then
                SubMain.BallonError("Video Junky", "Please enter the title.", Me.tbxTitle)
                Me.tbxTitle.Focus()
                Exit Sub
            End If
            sqlInsert = "INSERT INTO VJ_RENTAL_COMMING_SOON (TITLE, CATEGORY_ID,GENRE, RELEASE_DTE, LAST_UPD_PSN) " & _
            " VALUES (?, ?, ?, ?, ?)"
            ' OleDb binds the ? placeholders by position, so the parameters must be added in the
            ' column order above; the @ names are not used for matching.
            cmd = New OleDbCommand(sqlInsert, SubMain.VJDBConn)
            cmd.Parameters.AddWithValue("@TITLE", Me.tbxTitle.Text)
            cmd.Parameters.AddWithValue("@CATEGORY_ID", Me.cmbItemCategory.SelectedValue)
            cmd.Parameters.AddWithValue("@GENRE", Me.cmbGenre.Text)
            ' The release date is sent as a text string of day, month and two-digit year taken
            ' from the start of the calendar selection.
            cmd.Parameters.AddWithValue("@RELEASE_DTE", Format(Me.mntCalReleaseDate.SelectionRange.Start.Date, "dd/MM/yy"))
            cmd.Parameters.AddWithValue("@LAST_UPD_PSN", SubMain.CurrUser)
            Dim intX As Int16 = cmd.ExecuteNonQuery()
            System.Windows.Forms.MessageBox.Show(Me.tbxTitle.Text & " has been saved!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.tbxTitle.Text = ""
            ' Resetting selects the first entry of each list. If a list is empty, this assignment
            ' throws after the row is already inserted, and the error is reported by the catch
            ' below.
            Me.cmbItemCategory.SelectedIndex = 0
            Me.cmbGenre.SelectedIndex = 0
            Me.mntCalReleaseDate.SelectionStart = Today()
            Me.tbxTitle.Focus()

            Exit Sub
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Adding Rental to Coming soon list", Me.Name.ToString)
            Exit Sub
        Finally
            SubMain.RestoreCursor()
        End Try
    End Sub
    Private Sub cmdEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsc.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' cmdSave and cmdSave2 both run the same Save routine.
    ''' </summary>
    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Call Save()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub
End Class
