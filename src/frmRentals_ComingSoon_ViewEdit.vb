' Shows one entry of the coming-soon rental list and saves edits to it, with CS_ID naming the row
' to update. On load, the form applies the colour scheme from the application's config file.
' GetCategories and LoadRentalTypeList fill the category and genre combo boxes from the database,
' but nothing in this class calls them. Both save buttons run Save, which writes the fields back
' through VJDBConn, and both close buttons close the form. Each routine reports its errors through
' SubMain.AppErrors instead of throwing them.
Imports System.Data.OleDb
Public Class frmRentals_ComingSoon_ViewEdit
    ''' <summary>
    ''' Kept at form level because cmbGenre stays bound to this view after LoadRentalTypeList
    ''' returns.
    ''' </summary>
    Private dv_Genre As New DataView
    ''' <summary>
    ''' Key of the row that Save updates; it is joined into the WHERE text exactly as given.
    ''' </summary>
    Friend CS_ID As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmRentals_ComingSoon_ViewEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
    End Sub

    Private Sub frmRentals_ComingSoon_ViewEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    Friend Sub SetColourScheme()
        Try
            Dim objConfig As New clsConfigSettingClass
            objConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Only the exact string "TRUE" turns the scheme on; any other value keeps the
            ' designer's colours.
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Only direct children of BlendPanel1 get the font colour; controls nested deeper
                ' keep their own.
                For Each ctrl As Control In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(objConfig.MyGet("FontColour"))
                Next

                ' A BlendDir value other than these four names leaves the panel's current blend in
                ' place.
                Dim sBlend As String = objConfig.MyGet("BlendDir")
                If sBlend = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf sBlend = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf sBlend = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf sBlend = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            ' A colour string that FromHtml cannot parse lands here and skips any styling steps
            ' after it.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub
    Friend Sub GetCategories()
        Try
            Dim DA As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select RENTL_CATEGORY,CATEGORY_ID From VJ_RENTAL_CATEGORIES", VJDBConn)
            Dim DS As DataSet = New DataSet
            DA.Fill(DS)
            ' CATEGORY_ID is the ValueMember because Save reads cmbItemCategory.SelectedValue as
            ' the category id.
            cmbItemCategory.DataSource = DS.Tables(0)
            cmbItemCategory.DisplayMember = "RENTL_CATEGORY"
            cmbItemCategory.ValueMember = "CATEGORY_ID"
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Categories", Me.Name.ToString)
        End Try
    End Sub
    Friend Sub LoadRentalTypeList()
        Try
            Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * From VJ_LIST_LOOKUPS WHERE Type = 'Genre'", VJDBConn)
            Dim DS As DataSet = New DataSet
            DA.Fill(DS)
            dv_Genre.Table = DS.Tables(0)
            dv_Genre.RowFilter = "Type = " & "'Genre'"
            cmbGenre.DataSource = dv_Genre
            ' No ValueMember is set, so Save stores the genre's display text rather than an id.
            cmbGenre.DisplayMember = "ListItem"
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Type List", Me.Name.ToString)

        End Try

    End Sub
    Private Sub Save()
        SubMain.WaitCursor()
        Try
            Try
                Dim sSQL As String
                ' An empty title stops the save before any SQL runs; the outer Finally still
                ' restores the cursor.
                If tbxTitle.Text = "" Then
                    SubMain.BallonError("Video Junky", "Please enter the title.", tbxTitle)
                    tbxTitle.Focus()
                    Exit Sub
                End If
                ' OleDb matches ? placeholders by position, not by name. The parameters added
                ' below must follow this order: GENRE, LAST_UPD_DTE, LAST_UPD_PSN, RELEASE_DTE,
                ' TITLE. The category id is written straight into the text.
                sSQL = "UPDATE VJ_RENTAL_COMMING_SOON  SET " _
                & "CATEGORY_ID = " & cmbItemCategory.SelectedValue & ", GENRE = ?" _
                & ", LAST_UPD_DTE = ? ," & _
                " LAST_UPD_PSN = ?, RELEASE_DTE = ?, TITLE = ?  " & _
                 "WHERE (CS_ID = " & CS_ID & ")"


                ' ExecuteNonQuery does not open the connection, so VJDBConn must already be open
                ' here.
                Dim VJCmd As OleDbCommand = New OleDbCommand(sSQL, VJDBConn)
                VJCmd.Parameters.Add(New OleDbParameter("GENRE", CStr(cmbGenre.Text)))
                ' Stored as text with a two-digit day, month and year separated by slashes, not as
                ' a date value.
                VJCmd.Parameters.Add(New OleDbParameter("LAST_UPD_DTE", CStr(Format(Now, "dd/MM/yy"))))
                VJCmd.Parameters.Add(New OleDbParameter("LAST_UPD_PSN", CStr(CurrUser)))
                ' Only the first day of the calendar's selected range is saved.
                VJCmd.Parameters.Add(New OleDbParameter("RELEASE_DTE", CStr(Format(mntCalReleaseDate.SelectionRange.Start.Date, "dd/MM/yy"))))
                VJCmd.Parameters.Add(New OleDbParameter("TITLE", CStr(tbxTitle.Text)))
                Dim NoR As Int16 = VJCmd.ExecuteNonQuery
                ' The message appears for any number of updated rows, including zero when no row
                ' has this CS_ID.
                MessageBox.Show(tbxTitle.Text & " has been saved!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' After a successful update, the fields and cmdSave are locked.
                grpRentalDetails.Enabled = False
                cmdSave.Enabled = False
            Catch ex As Exception
                SubMain.AppErrors(ex.Message, ex.Source.ToString, "Adding Rental to Coming soon list", Me.Name.ToString)

            End Try
        Finally
            ' Runs on every path out of Save, including the early exit for a missing title and
            ' caught errors.
            SubMain.RestoreCursor()
        End Try


    End Sub
    Private Sub cmdEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsc.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both save buttons share the same Save routine.
    ''' </summary>
    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Save()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


End Class
