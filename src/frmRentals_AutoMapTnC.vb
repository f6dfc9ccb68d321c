' A form that matches trailer video files and cover images on disk to rental titles in the
' database and then writes their paths back to those titles. On load it applies the configured
' colours and fills the two folder boxes from a stored root path. Scan reads those boxes, looks up
' each matching file's base name as a title, and adds each hit to the trailers or covers list
' view. Save reads the paths back out of those list views, so a scan must run first for anything
' to be written. Both steps share the VJDBConn connection.
Imports VbPowerPack
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing
Imports NETXP.Controls.Bars
Imports System.ComponentModel
Public Class frmRentals_AutoMapTnC

    ''' <summary>
    ''' Folder boxes are filled after the colour scheme is applied, so they hold default paths
    ''' before the user can start a scan.
    ''' </summary>
    Private Sub frmRentals_AutoMapTnC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        LoadDirectories()
    End Sub

    Private Sub frmRentals_AutoMapTnC_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Does nothing unless the config value EnableColourScheme is exactly the upper-case string
    ''' "TRUE". Colour values go through ColorTranslator.FromHtml, so they must be HTML-style names
    ''' or hex codes. A bad value throws and is reported through AppErrors, which stops any styling
    ''' after that point.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objsetting As New clsConfigSettingClass
            objsetting.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            If objsetting.MyGet("EnableColourScheme") = "TRUE" Then
                Dim objcontrol As Control
                If objsetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objsetting.MyGet("ToolbarColour"))

                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only controls placed directly on BlendPanel1 get the font colour; controls
                ' inside nested containers keep their own.
                For Each objcontrol In BlendPanel1.Controls
                    objcontrol.ForeColor = ColorTranslator.FromHtml(objsetting.MyGet("FontColour"))
                Next

                ' Any BlendDir value other than the four names below leaves the panel's current
                ' blend as it is.
                Dim strBlend As String = objsetting.MyGet("BlendDir")
                If strBlend = "Horizontal" Then
                    BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(objsetting.MyGet("StartColour")), ColorTranslator.FromHtml(objsetting.MyGet("EndColour")))

                ElseIf strBlend = "Vertical" Then
                    BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(objsetting.MyGet("StartColour")), ColorTranslator.FromHtml(objsetting.MyGet("EndColour")))

                ElseIf strBlend = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objsetting.MyGet("StartColour")), ColorTranslator.FromHtml(objsetting.MyGet("EndColour")))

                ElseIf strBlend = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objsetting.MyGet("StartColour")), ColorTranslator.FromHtml(objsetting.MyGet("EndColour")))

                End If

                Me.Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Both folders are built under the same root from GetConSet, so trailers are expected in
    ''' Root\Trailers and covers in Root\Photos\Covers. The user can edit the boxes before scanning.
    ''' </summary>
    Private Sub LoadDirectories()
        Try
            Dim StrRoot As String = GetConSet(1)
            tbxTrailerdir.Text = StrRoot & "\Trailers"
            tbxCoverdir.Text = StrRoot & "\Photos\Covers"

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Directories", Me.Name.ToString)
        End Try
    End Sub

    Private Function DoesRentalExit(ByVal FileName As String) As Boolean

    End Function

    ''' <summary>
    ''' Makes two passes, trailers then covers, and each pass clears and refills its own list view.
    ''' A file is listed only if a rental title equals its base name. Any exception stops the whole
    ''' scan and is reported, and the cursor is restored in all cases.
    ''' </summary>
    Private Sub Scan()
        WaitCursor()
        Try
            Dim strSQL As String
            lstViewTrailers.Items.Clear()
            lblStatus.Text = "Scanning for Trailers"
            Dim VideoFiles As Integer = 0
            Dim count As Integer = 0
            Dim di As New DirectoryInfo(tbxTrailerdir.Text)
            Dim aryFi As FileInfo() = di.GetFiles
            For Each fi As FileInfo In aryFi
                ' The bar counts every file in the folder, not just videos, so it reaches its
                ' maximum even when most files are skipped.
                pgbarStatus.Maximum = aryFi.LongLength
                ' The extension test ignores case, so "Alien.avi" gives ".AVI", which matches. Its
                ' title becomes "Alien" and is looked up as TITLE = 'Alien'.
                If UCase(fi.Extension) = ".MPG" Or UCase(fi.Extension) = ".AVI" Or UCase(fi.Extension) = ".MPEG" Then
                    VideoFiles = VideoFiles + 1
                    lblTotalTrailers.Text = "Total Trailers: " & VideoFiles
                    lblTotalTrailers.Refresh()
                    Dim strTitle As String = fi.Name.Replace(fi.Extension, "")
                    ' With "scan all" checked, titles that already have a trailer path are listed
                    ' again and will be overwritten on save. Otherwise only titles with no trailer
                    ' path yet are matched.
                    If rdoScanAllTrailers.Checked = True Then
                        strSQL = "SELECT RENTL_ID, TITLE, TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER  WHERE (TITLE = ?)"
                    Else
                        strSQL = "SELECT RENTL_ID, TITLE, TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER  WHERE (TITLE = ?) AND (TRAILER_PATH IS NULL )"
                    End If


                    Dim da As New OleDbDataAdapter(strSQL, VJDBConn)
                    da.SelectCommand.Parameters.AddWithValue("@TITLE", Trim(strTitle))
                    Dim ds As New DataSet
                    da.Fill(ds)
                    ' When several rows share the title, only the first row's RENTL_ID is listed.
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' The trailer row columns are RENTL_ID as the item text, then database
                        ' title, file title and full file path. Save reads the full path back as
                        ' SubItems(3).
                        lstViewTrailers.Items.Add(ds.Tables(0).Rows(0).Item("RENTL_ID"))
                        lstViewTrailers.Items(lstViewTrailers.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(0).Item("TITLE"))
                        lstViewTrailers.Items(lstViewTrailers.Items.Count - 1).SubItems.Add(strTitle)
                        lstViewTrailers.Items(lstViewTrailers.Items.Count - 1).SubItems.Add(fi.FullName)
                        lstViewTrailers.Items(lstViewTrailers.Items.Count - 1).ImageIndex = 0
                        tabTrailers.Text = "Trailers Found (" & lstViewTrailers.Items.Count & ")"
                        tabTrailers.Refresh()
                    End If
                End If
                count = count + 1
                pgbarStatus.Value = count
                pgbarStatus.Refresh()
            Next

            pgbarStatus.Value = pgbarStatus.Maximum

            ' The cover pass reuses the same counters, bar and SQL variable, so they are reset
            ' here.
            lstviewCovers.Items.Clear()
            lblStatus.Text = "Scanning for Covers"
            count = 0
            VideoFiles = 0
            Dim dirCi As New DirectoryInfo(tbxCoverdir.Text)
            Dim aryFiles As FileInfo() = dirCi.GetFiles
            For Each fi As FileInfo In aryFiles
                pgbarStatus.Maximum = aryFiles.LongLength
                If UCase(fi.Extension) = ".JPG" Or UCase(fi.Extension) = ".BMP" Or UCase(fi.Extension) = ".PNG" Or UCase(fi.Extension) = ".JPEG" Or UCase(fi.Extension) = ".GIF" Then
                    VideoFiles = VideoFiles + 1
                    lblTotalCovers.Text = "Total Covers: " & VideoFiles
                    lblTotalCovers.Refresh()
                    Dim strTitle As String = fi.Name.Replace(fi.Extension, "")
                    ' Same filtering as for trailers, but against COVER_PATH.
                    If rdoScanAllCovers.Checked = True Then
                        strSQL = "SELECT RENTL_ID, TITLE, COVER_PATH FROM VJ_RENTAL_ITEM_HEADER  WHERE (TITLE = ?)"
                    Else
                        strSQL = "SELECT RENTL_ID, TITLE, COVER_PATH FROM VJ_RENTAL_ITEM_HEADER  WHERE (TITLE = ?) AND (COVER_PATH IS NULL )"
                    End If


                    Dim da As New OleDbDataAdapter(strSQL, VJDBConn)
                    da.SelectCommand.Parameters.AddWithValue("@TITLE", Trim(strTitle))
                    Dim ds As New DataSet
                    da.Fill(ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        lstviewCovers.Items.Add(ds.Tables(0).Rows(0).Item("RENTL_ID"))
                        lstviewCovers.Items(lstviewCovers.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(0).Item("TITLE"))
                        lstviewCovers.Items(lstviewCovers.Items.Count - 1).SubItems.Add(strTitle)
                        lstviewCovers.Items(lstviewCovers.Items.Count - 1).SubItems.Add(fi.FullName)
                        ' Covers get a fifth column holding a path relative to the root, such as
                        ' \Photos\Covers\Alien.jpg. That column, SubItems(4), is what Save stores,
                        ' while trailers store the absolute path.
                        lstviewCovers.Items(lstviewCovers.Items.Count - 1).SubItems.Add("\Photos\Covers\" & fi.Name)
                        lstviewCovers.Items(lstviewCovers.Items.Count - 1).ImageIndex = 0
                        tabCovers.Text = "Covers Found (" & lstviewCovers.Items.Count & ")"
                        tabCovers.Refresh()
                    End If
                End If
                count = count + 1
                pgbarStatus.Value = count
                pgbarStatus.Refresh()
            Next
            pgbarStatus.Value = pgbarStatus.Maximum

            ' The bar and status label are cleared so the form shows idle once both passes finish.
            pgbarStatus.Value = 0
            lblStatus.Text = ""

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Scanning HD for Trailers & Covers", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every listed trailer and cover path inside one transaction, so either all updates are
    ''' kept or none are. With both lists empty it still commits and shows the success message.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            Dim bookcommit As OleDbTransaction

            ' If the transaction cannot start, the outer handler reports it and no updates are
            ' tried.
            bookcommit = VJDBConn.BeginTransaction()
            Try
                Dim strSQL As String
                Dim affectOwner As Short
                Dim count As Integer
                If lstViewTrailers.Items.Count > 0 Then
                    For count = 0 To lstViewTrailers.Items.Count - 1
                        ' The row key comes from the list item's text, which Scan filled from
                        ' RENTL_ID.
                        strSQL = "UPDATE VJ_RENTAL_ITEM_HEADER SET TRAILER_PATH = ? " & " Where RENTL_ID = " & lstViewTrailers.Items(count).Text
                        Dim cmd As New OleDbCommand(strSQL, VJDBConn)
                        cmd.Parameters.AddWithValue("@TRAILER_PATH", lstViewTrailers.Items(count).SubItems(3).Text)
                        ' Each command must be enlisted in the open transaction, or the provider
                        ' rejects it while a transaction is pending on the connection.
                        cmd.Transaction = bookcommit
                        affectOwner = cmd.ExecuteNonQuery
                    Next
                End If

                If lstviewCovers.Items.Count > 0 Then
                    For count = 0 To lstviewCovers.Items.Count - 1
                        Dim strSQL2 As String = "UPDATE VJ_RENTAL_ITEM_HEADER SET COVER_PATH = ? " & " Where RENTL_ID = " & lstviewCovers.Items(count).Text
                        Dim cmd2 As New OleDbCommand(strSQL2, VJDBConn)
                        cmd2.Parameters.AddWithValue("@COVER_PATH", lstviewCovers.Items(count).SubItems(4).Text)
                        cmd2.Transaction = bookcommit
                        Dim affectOwner2 As Short = cmd2.ExecuteNonQuery
                    Next
                End If
                ' The success message appears only after the commit succeeds.
                bookcommit.Commit()
                MessageBox.Show("Your trailers and covers have been mapped successfully!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' The first failed update rolls back every update already made in both lists, and
                ' the error is reported with the database message.
                bookcommit.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving Trailers", Me.Name.ToString)
            End Try
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Trailers & Covers", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScan.Click
        ' Scan always rebuilds both lists from scratch, so rows from an earlier scan are not kept.
        Scan()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Saves whatever the list views hold now, so it should follow a scan.
        Save()
    End Sub
End Class
