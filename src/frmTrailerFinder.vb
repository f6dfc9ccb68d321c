' Runs a trailer browser. It searches rental titles in the database through an OLE DB adapter and
' lists each match with its trailer path. The user builds a playlist by double-clicking, by drag
' and drop, or by scanning a folder for video files. The embedded Player plays that playlist, and
' when a second monitor exists a separate frmMediaPlayer window on that screen mirrors play state,
' position and volume, while this form mutes its own player. The playlist row with image index 3
' is the one playing; Play, Next, Back, double-click and the end-of-media timer all read or set
' that marker. Playlist rows hold position number, title and full path in that column order, and
' playback always reads the path from SubItems(2).
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports gsmnustyle3
Public Class frmTrailerFinder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Variables"

    ''' <summary>
    ''' The second-screen window, created with the form. Unchecking chbScreen2 disposes it, so every
    ''' use checks Visible first, and chbScreen2_CheckedChanged builds a new one when IsDisposed is
    ''' true.
    ''' </summary>
    Private MediaPlayer As New frmMediaPlayer
    ''' <summary>
    ''' Set at the start of each drag to record whether the drag began in the playlist. The drop
    ''' handler reads it to decide whether a drop on the found list removes a playlist row.
    ''' </summary>
    Private DragFromPlaylist As Boolean


#End Region

    ''' <summary>
    ''' The order matters: the colour scheme and default combo choices come before the monitor
    ''' check, which may enable second-screen controls and position MediaPlayer before the user can
    ''' tick chbScreen2.
    ''' </summary>
    Private Sub frmTrailerFinder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        cmbSearchBy.SelectedIndex = 0
        cmbSearchType.SelectedIndex = 0
        Call CheckforDualMonitors()
        CreateGridMenu()

        ' Seeds the slider from the player's current volume so the two agree before the user
        ' touches either.
        barVolume.Value = Player.settings.volume 'Set the initial value
        Player.enableContextMenu = False
    End Sub

    ''' <summary>
    ''' Disposes the second-screen window when it is still alive, so it does not outlive this form;
    ''' a window already disposed by unchecking chbScreen2 is skipped.
    ''' </summary>
    Private Sub frmTrailerFinder_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not MediaPlayer.IsDisposed Then
                MediaPlayer.Dispose()
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source, "Closing", Me.Name.ToString)
        End Try
    End Sub
#Region "Sub Routines"
    ''' <summary>
    ''' Clears the playlist context menu before adding its one entry, so calling this again does not
    ''' add a duplicate. The entry routes to mnuRemoveItem_Click.
    ''' </summary>
    Private Sub CreateGridMenu()
        Dim remove As New EventHandler(AddressOf mnuRemoveItem_Click)
        CMenuItem.SetImageList = imgList_Icons
        cntxtMnuPlaylist.MenuItems.Clear()

        With cntxtMnuPlaylist.MenuItems
            .Add(New CMenuItem(3, "&Remove Item  ", remove, Shortcut.CtrlR, False))
        End With
    End Sub
    ''' <summary>
    ''' With more than one screen, places MediaPlayer at the top-left corner of Screen.AllScreens(1)
    ''' and enables the second-screen options with full screen ticked by default. With one screen
    ''' nothing changes, which keeps chbScreen2 as the designer left it so later code indexing
    ''' AllScreens(1) is not reached from the checkbox.
    ''' </summary>
    Private Sub CheckforDualMonitors()
        Try
            Dim allScr As Screen() = Screen.AllScreens
            If allScr.Length > 1 Then
                MediaPlayer.Left = allScr(1).Bounds.Left
                MediaPlayer.Top = allScr(1).Bounds.Top
                MediaPlayer.Player.enableContextMenu = False
                chbScreen2.Enabled = True
                cmdScreen2.Enabled = True
                chbFullScreen.Enabled = True
                ' Ticking this fires chbFullScreen_CheckedChanged, but MediaPlayer is not yet
                ' visible, so the handler only records the choice for when the window is shown.
                chbFullScreen.Checked = True
                chbWindowFrame.Enabled = True
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Checking for dual monitors", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the look from Video_Junky.config in the startup folder. Nothing changes unless
    ''' EnableColourScheme is exactly "TRUE". Colour values go through ColorTranslator.FromHtml, so
    ''' a value that does not parse throws and ends up in the Catch, leaving the settings applied so
    ''' far in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim cSet As New clsConfigSettingClass
            cSet.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If cSet.MyGet("EnableColourScheme") = "TRUE" Then
                If cSet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour; controls nested
                ' inside them keep their own.
                For Each ctrl As Control In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("FontColour"))
                Next

                ' A BlendDir value other than the four listed leaves the panel's existing blend
                ' unchanged.
                Select Case cSet.MyGet("BlendDir")

                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cSet.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills lstviewTrailersFound from a search. SearchBy picks the column and SearchType picks the
    ''' comparison and how the value is wrapped in % wildcards. Each found row gets Text = title and
    ''' SubItems(1) = trailer path, the layout AddItemToPlaylist and the drag code read. The busy
    ''' label and progress bar show only while loading.
    ''' </summary>
    Public Sub GetRentals(ByVal Value As String, ByVal SearchType As String, ByVal SearchBy As String)
        WaitCursor()
        Dim SearchStr, strSQL, strValue As String
        Try
            pgbar1.Visible = True
            pgbar1.Value = 0

            lblBusyMsg.Visible = True
            CommandBar1.Refresh()

            ' Only the column name is concatenated into the SQL, and it always comes from this
            ' fixed list of combo texts. The user's text travels separately as the query
            ' parameter.
            Select Case SearchBy
                Case "Title"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.TITLE"
                Case "Category"
                    SearchStr = "VJ_RENTAL_CATEGORIES.RENTL_CATEGORY"
                Case "Director"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.DIRECTOR"
                Case "Genre"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.GENRE"
                Case "Release Year"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.REL_YEAR"
                Case "Rental Number"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.RENTL_ID"
                Case "Runtime"
                    SearchStr = "VJ_RENTAL_ITEM_HEADER.RUNTIME"
            End Select

            ' Worked example: SearchType "Begins With" and Value "Star" bind "Star%" to the LIKE
            ' placeholder. "Contains" binds "%Star%", "Ends With" binds "%Star", and "Equals"
            ' compares the text exactly with =.
            Select Case SearchType
                Case "Contains"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE " & SearchStr & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    strValue = "%" & Value & "%"
                Case "Equals"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE " & SearchStr & " = ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    strValue = Value & ""
                Case "Begins With"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE " & SearchStr & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    strValue = Value & "%"
                Case "Ends With"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER WHERE " & SearchStr & " Like ? ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                    strValue = "%" & Value
            End Select


            Dim odaRentals As New System.Data.OleDb.OleDbDataAdapter(strSQL, SubMain.VJDBConn)
            ' OLE DB binds the ? placeholder by position, so the one value added here fills it
            ' whatever its name. Appending "" turns a Nothing value into an empty string.
            odaRentals.SelectCommand.Parameters.AddWithValue("@Value", strValue & "")
            Dim dst As New DataSet
            odaRentals.Fill(dst)
            If dst.Tables(0).Rows.Count > 0 Then
                ' The bar's Value runs from 0 to count-1 in the loop below. With 5 rows it stops
                ' at 4 of 5, and the label counts "Loading Rental 0" through "Loading Rental 4".
                pgbar1.Maximum = dst.Tables(0).Rows.Count

                Me.lstviewTrailersFound.Items.Clear()
                For i As Integer = 0 To dst.Tables(0).Rows.Count - 1
                    Me.lstviewTrailersFound.Items.Add(dst.Tables(0).Rows(i).Item("TITLE"))

                    ' Image 0 marks a real result row. State image 2 is added only when a trailer
                    ' path is stored, so rows without a trailer stand out in the list.
                    Me.lstviewTrailersFound.Items.Item(i).ImageIndex = 0

                    If Not SubMain.NullHelper(dst.Tables(0).Rows(i).Item("TRAILER_PATH")) = "" Then
                        Me.lstviewTrailersFound.Items.Item(i).StateImageIndex = 2
                    End If

                    Me.lstviewTrailersFound.Items(i).SubItems.Add(SubMain.NullHelper(dst.Tables(0).Rows(i).Item("TRAILER_PATH")))

                    pgbar1.Value = i
                    lblBusyMsg.Text = "Loading Rental " & i & ", Please Wait..."
                    lblBusyMsg.Refresh()

                Next

            Else
                ' No rows: a single placeholder row with blank title, image 1 and the message in
                ' SubItems(1). That message is not a file path, so adding this row to the playlist
                ' hits the "trailer does not exist" branch of AddItemToPlaylist.
                Me.lstviewTrailersFound.Items.Clear()
                Me.lstviewTrailersFound.Items.Add(" ")
                Me.lstviewTrailersFound.Items.Item(0).ImageIndex = 1
                Me.lstviewTrailersFound.Items(0).SubItems.Add("No Rentals Found!")
            End If
            pgbar1.Value = 0
            pgbar1.Visible = False
            lblBusyMsg.Visible = False

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rentals", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Same loading and display as GetRentals, but without a search condition. "All" lists every
    ''' rental, and "AllWithTrailers" keeps only rows whose TRAILER_PATH is not an empty string.
    ''' </summary>
    Private Sub LoadAllRentals(ByVal Type As String)
        WaitCursor()
        Dim strSQL As String
        Try
            pgbar1.Visible = True
            pgbar1.Value = 0

            lblBusyMsg.Visible = True
            CommandBar1.Refresh()

            Select Case Type
                Case "All"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER  ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
                Case "AllWithTrailers"
                    strSQL = "SELECT VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEM_HEADER.TRAILER_PATH FROM VJ_RENTAL_ITEM_HEADER   WHERE ( VJ_RENTAL_ITEM_HEADER.TRAILER_PATH <> '' )  ORDER BY VJ_RENTAL_ITEM_HEADER.TITLE"
            End Select


            Dim odaRentals As New System.Data.OleDb.OleDbDataAdapter(strSQL, SubMain.VJDBConn)
            Dim dst As New DataSet
            odaRentals.Fill(dst)
            If dst.Tables(0).Rows.Count > 0 Then
                Me.lstviewTrailersFound.Items.Clear()
                pgbar1.Maximum = dst.Tables(0).Rows.Count
                For i As Integer = 0 To dst.Tables(0).Rows.Count - 1
                    Me.lstviewTrailersFound.Items.Add(dst.Tables(0).Rows(i).Item("TITLE"))

                    Me.lstviewTrailersFound.Items.Item(i).ImageIndex = 0

                    If Not SubMain.NullHelper(dst.Tables(0).Rows(i).Item("TRAILER_PATH")) = "" Then
                        Me.lstviewTrailersFound.Items.Item(i).StateImageIndex = 2
                    End If

                    Me.lstviewTrailersFound.Items(i).SubItems.Add(SubMain.NullHelper(dst.Tables(0).Rows(i).Item("TRAILER_PATH")))

                    pgbar1.Value = i
                    lblBusyMsg.Text = "Loading Rental " & i & ", Please Wait..."
                    lblBusyMsg.Refresh()

                Next

            Else
                Me.lstviewTrailersFound.Items.Clear()
                Me.lstviewTrailersFound.Items.Add(" ")
                Me.lstviewTrailersFound.Items.Item(0).ImageIndex = 1
                Me.lstviewTrailersFound.Items(0).SubItems.Add("No Rentals Found!")
            End If
            pgbar1.Value = 0
            pgbar1.Visible = False
            lblBusyMsg.Visible = False

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Rentals", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Copies each selected found row into the playlist after two checks: the path column must be
    ''' non-empty and the file must exist, otherwise a message names the title and the row is
    ''' skipped. The new playlist row gets number Count+1, the title and the path, so Items(Count-1)
    ''' right after the Add is always the row just created.
    ''' </summary>
    Private Sub AddItemToPlaylist()
        Try
            If lstviewTrailersFound.SelectedItems.Count > 0 Then
                For i As Integer = 0 To lstviewTrailersFound.SelectedItems.Count - 1
                    If lstviewTrailersFound.SelectedItems(i).SubItems(1).Text = "" Then
                        MessageBox.Show(lstviewTrailersFound.SelectedItems(i).Text & " does not have a trailer mapped.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf Not File.Exists(lstviewTrailersFound.SelectedItems(i).SubItems(1).Text) Then
                        MessageBox.Show(lstviewTrailersFound.SelectedItems(i).Text & "'s trailer does not exist.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Me.lstviewPlaylist.Items.Add(lstviewPlaylist.Items.Count + 1)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(lstviewTrailersFound.SelectedItems(i).Text)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(lstviewTrailersFound.SelectedItems(i).SubItems(1).Text)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).ImageIndex = 2
                    End If
                Next
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Adding item to the playlist", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the first selected row by swapping the text of every column with its neighbour, rather
    ''' than moving the ListViewItem itself. Column 0 is the position number, so numbers travel with
    ''' their rows. Example: moving row 2 up exchanges all texts of rows 1 and 2 and selects row 1.
    ''' At least one row must be selected; otherwise SelectedItems(0) throws and the caller's Catch
    ''' reports it.
    ''' </summary>
    Private Sub MoveListViewItem(ByRef lv As ListView, ByVal moveUp As Boolean)
        With lv
            Dim ndx As Integer = .SelectedItems(0).Index
            Dim s As String

            If moveUp Then '/// if moving up, check for top item
                If ndx = 0 Then Exit Sub '/// nothing to do!

                For i As Integer = 0 To .Items.Item(ndx).SubItems.Count - 1
                    '/// first get the subitem
                    s = .Items.Item(ndx - 1).SubItems(i).Text

                    '/// now put our current item up one row
                    .Items.Item(ndx - 1).SubItems(i).Text = .Items.Item(ndx).SubItems(i).Text

                    '/// and put the subitem that we got just a moment ago down a row
                    .Items.Item(ndx).SubItems(i).Text = s
                Next

                ' Only the playing marker (image 3) has to follow the swapped text; every other
                ' playlist row uses image 2, so a swap between two non-playing rows needs no image
                ' change.
                If .Items.Item(ndx).ImageIndex = 3 Then
                    .Items.Item(ndx).ImageIndex = 2
                    .Items.Item(ndx - 1).ImageIndex = 3
                ElseIf .Items.Item(ndx - 1).ImageIndex = 3 Then
                    .Items.Item(ndx).ImageIndex = 3
                    .Items.Item(ndx - 1).ImageIndex = 2
                End If
                .Items.Item(ndx - 1).Selected = True

                .Refresh()
                .Focus()
            Else '/// if moving down....
                If ndx = .Items.Count - 1 Then Exit Sub '/// nothing to do

                For i As Integer = 0 To .Items.Item(ndx).SubItems.Count - 1
                    '/// first get the subitem
                    s = .Items.Item(ndx + 1).SubItems(i).Text

                    '/// now put our current item down one row
                    .Items.Item(ndx + 1).SubItems(i).Text = .Items.Item(ndx).SubItems(i).Text

                    '/// and put the subitem that we got just a moment ago up a row
                    .Items.Item(ndx).SubItems(i).Text = s
                Next

                If .Items.Item(ndx).ImageIndex = 3 Then
                    .Items.Item(ndx).ImageIndex = 2
                    .Items.Item(ndx + 1).ImageIndex = 3
                ElseIf .Items.Item(ndx + 1).ImageIndex = 3 Then
                    .Items.Item(ndx).ImageIndex = 3
                    .Items.Item(ndx + 1).ImageIndex = 2
                End If
                .Items.Item(ndx + 1).Selected = True
                .Refresh()
                .Focus()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Removes only the first selected row. Other rows keep their position numbers, so the
    ''' numbering can skip a value afterwards.
    ''' </summary>
    Private Sub mnuRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        If lstviewPlaylist.SelectedItems.Count > 0 Then
            lstviewPlaylist.SelectedItems(0).Remove()
        End If
    End Sub


#End Region

#Region "Button Clicks"


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes the combo texts straight through, so the combo items must match the Case strings in
    ''' GetRentals exactly.
    ''' </summary>
    Private Sub cmdFind_Click() Handles cmdFind.Click
        Call GetRentals(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
    End Sub

    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        LoadAllRentals("All")
    End Sub
    Private Sub cmdAllWithTrailers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllWithTrailers.Click
        LoadAllRentals("AllWithTrailers")
    End Sub

#End Region

#Region "ListView Double Clicks"
    Private Sub lstviewTrailersFound_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewTrailersFound.DoubleClick
        AddItemToPlaylist()
    End Sub

    ''' <summary>
    ''' Plays the selected playlist row. The playing marker is cleared from all rows and set on this
    ''' one, so GetSelectedPlaylistIndex finds it later for Next and Back. When the second screen is
    ''' in use, the same file and title go to MediaPlayer, it starts first, and the local player is
    ''' muted so that only the second window plays sound.
    ''' </summary>
    Private Sub lstviewPlaylist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewPlaylist.DoubleClick
        WaitCursor()
        Try
            If Not Me.lstviewPlaylist.SelectedItems.Count = 0 Then
                PlayList_ClearStateImage()

                Player.URL = Me.lstviewPlaylist.SelectedItems.Item(0).SubItems(2).Text.ToString

                Me.lstviewPlaylist.SelectedItems.Item(0).ImageIndex = 3

                If MediaPlayer.Visible And chbScreen2.Checked Then
                    MediaPlayer.Player.URL = Me.lstviewPlaylist.SelectedItems.Item(0).SubItems(2).Text.ToString
                    MediaPlayer.lblTitlePlaying.Text = Me.lstviewPlaylist.SelectedItems.Item(0).SubItems(1).Text.ToString

                    MediaPlayer.Player.Ctlcontrols.play()

                    If Not Player.settings.mute Then
                        cmbMute_Click()
                    End If
                End If
                Player.Ctlcontrols.play()

            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub
#End Region

#Region "Playlist"
    ''' <summary>
    ''' Appends every .MPG, .AVI, .MPEG or .WMV file from the Trailers folder under the path that
    ''' GetConSet(1) returns. The extension test is case-insensitive through UCase. Only files
    ''' directly in that folder are read, and a missing folder throws into the Catch.
    ''' </summary>
    Private Sub cmdAddFromFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFromFolder.Click
        WaitCursor()
        Try

            Dim strpath As String = ""
            strpath = GetConSet(1)
            Dim dirInfo As New IO.DirectoryInfo(strpath & "\Trailers")


            Dim files() As IO.FileInfo
            files = dirInfo.GetFiles()
            Dim FileInfo As IO.FileInfo

            For Each FileInfo In files
                If UCase(FileInfo.Extension) = ".MPG" Or UCase(FileInfo.Extension) = ".AVI" Or UCase(FileInfo.Extension) = ".MPEG" Or UCase(FileInfo.Extension) = ".WMV" Then
                    ' Replace removes every occurrence of the extension text, not just the last.
                    ' "Intro.mpg" becomes "Intro", and "clip.avi.avi" becomes "clip".
                    Dim strName As String = FileInfo.Name.Replace(FileInfo.Extension, "")

                    Me.lstviewPlaylist.Items.Add(lstviewPlaylist.Items.Count + 1)
                    Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(strName)
                    Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(FileInfo.FullName)
                    Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).ImageIndex = 2
                End If
            Next


        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Browse for Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Same scan and playlist layout as cmdAddFromFolder, on a folder the user picks. If the dialog
    ''' is cancelled, nothing is added.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        WaitCursor()
        Try
            Dim fbd_result As DialogResult

            fbdTrailers.Description = "Select the folder that contains you trailers."

            fbd_result = fbdTrailers.ShowDialog()
            If fbd_result = DialogResult.OK Then
                Dim dirInfo As New IO.DirectoryInfo(fbdTrailers.SelectedPath.ToString)

                Dim files() As IO.FileInfo
                files = dirInfo.GetFiles()
                Dim FileInfo As IO.FileInfo

                For Each FileInfo In files
                    If UCase(FileInfo.Extension) = ".MPG" Or UCase(FileInfo.Extension) = ".AVI" Or UCase(FileInfo.Extension) = ".MPEG" Or UCase(FileInfo.Extension) = ".WMV" Then
                        Dim strName As String = FileInfo.Name.Replace(FileInfo.Extension, "")

                        Me.lstviewPlaylist.Items.Add(lstviewPlaylist.Items.Count + 1)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(strName)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(FileInfo.FullName)
                        Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).ImageIndex = 2
                    End If
                Next
            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Browse for Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the list removes the playing marker too. Playback already under way continues, but
    ''' Next and Back then start again from the first row added.
    ''' </summary>
    Private Sub cmdClearPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearPlaylist.Click
        WaitCursor()
        Try
            Me.lstviewPlaylist.Items.Clear()
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Browse for Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveUp.Click
        Try
            MoveListViewItem(lstviewPlaylist, True)
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Moving Playlist Item up", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveDown.Click
        WaitCursor()
        Try
            MoveListViewItem(lstviewPlaylist, False)
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Moving Playlist Item down", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub


#End Region

#Region "Player"
    ''' <summary>
    ''' Resets every playlist row to image 2, so after the caller sets image 3 on one row, exactly
    ''' one row carries the playing marker.
    ''' </summary>
    Private Sub PlayList_ClearStateImage()
        Try
            For i As Integer = 0 To lstviewPlaylist.Items.Count - 1
                Me.lstviewPlaylist.Items(i).ImageIndex = 2
            Next
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Clearing State Image on Playlist", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the index of the row carrying the playing marker (image 3), not the user's
    ''' selection. If several rows had it, the last one wins, and it returns -1 when none does.
    ''' </summary>
    Private Function GetSelectedPlaylistIndex() As Integer
        Dim returnVal As Integer = -1
        For i As Integer = 0 To lstviewPlaylist.Items.Count - 1
            If Me.lstviewPlaylist.Items(i).ImageIndex = 3 Then
                returnVal = i
            End If
        Next
        Return returnVal
    End Function

    Private Sub cmdPause_Click() Handles cmdPause.Click
        WaitCursor()
        Try
            Me.Player.Ctlcontrols.pause()

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Pausing Trialer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first playlist row only when the local player has no URL, which is the state
    ''' cmdStop leaves behind; otherwise it resumes the current file. The second window gets the
    ''' same treatment on its own URL before both players start.
    ''' </summary>
    Private Sub cmdPlay_Click() Handles cmdPlay.Click
        WaitCursor()
        Try
            If Player.URL = "" And lstviewPlaylist.Items.Count > 0 Then
                Player.URL = Me.lstviewPlaylist.Items(0).SubItems(2).Text.ToString
                PlayList_ClearStateImage()
                Me.lstviewPlaylist.Items(0).ImageIndex = 3
            End If

            If MediaPlayer.Visible Then
                With MediaPlayer
                    If .Player.URL = "" And lstviewPlaylist.Items.Count > 0 Then
                        .Player.URL = Me.lstviewPlaylist.Items(0).SubItems(2).Text.ToString
                        .lblTitlePlaying.Text = Me.lstviewPlaylist.Items(0).SubItems(1).Text.ToString
                    End If

                    .Player.Ctlcontrols.play()
                End With
            End If
            Player.Ctlcontrols.play()
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the URL after stopping makes the next Play start from the first playlist row. The
    ''' Stopped state event then also stops the second window.
    ''' </summary>
    Private Sub cmdStop_Click() Handles cmdStop.Click
        WaitCursor()
        Try
            Player.Ctlcontrols.stop()
            Player.URL = ""
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Stopping Video", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Volume always goes to the local player. While the second window is shown, its volume is set
    ''' too and the local player is muted, so the slider controls the audible copy.
    ''' </summary>
    Private Sub barVolume_ValueChanged(ByVal sender As Object, ByVal value As Decimal) Handles barVolume.ValueChanged
        Try
            Player.settings.volume = Me.barVolume.Value
            If MediaPlayer.Visible Then
                If Not Player.settings.mute Then
                    cmbMute_Click()
                End If
                MediaPlayer.Player.settings.volume = Me.barVolume.Value
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Adjusting Player Volume", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles mute and swaps the button image to match. Other methods call it only after checking
    ''' the mute state, so they use it as "mute now" or "unmute now" rather than a blind toggle.
    ''' </summary>
    Private Sub cmbMute_Click() Handles cmbMute.Click
        WaitCursor()
        Try
            If Player.settings.mute Then
                Player.settings.mute = False
                cmbMute.NormalImage = imgVol.Image
            Else
                Player.settings.mute = True
                cmbMute.NormalImage = ImgMute.Image
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Mute", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the Play, Stop and Pause buttons consistent with the local player and forwards stop,
    ''' play and pause to the second window, so the local player acts as the master for both. The
    ''' state numbers follow the list in the comment below.
    ''' </summary>
    Private Sub Player_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Player.PlayStateChange
        Try
            '(0) Undefined,(1) Stopped,(2) Paused,(3) Playing,(4) ScanForward,(5) ScanReverse,(6) Buffering,(7) Waiting,(8) MediaEnded,(9) Transitioning,(10) Ready,(11) Reconnecting 

            Select Case e.newState

                Case 1 'Stopped
                    Me.cmdPlay.Enabled = True
                    Me.cmdStop.Enabled = False
                    Me.cmdPause.Enabled = False

                    If MediaPlayer.Visible Then
                        MediaPlayer.Player.Ctlcontrols.stop()
                    End If

                Case 3 'Playing
                    Me.cmdPlay.Enabled = False
                    Me.cmdStop.Enabled = True
                    Me.cmdPause.Enabled = True

                    If MediaPlayer.Visible Then
                        MediaPlayer.Player.Ctlcontrols.play()
                        If Not Player.settings.mute Then
                            cmbMute_Click()
                        End If
                    End If

                Case 2 'Paused
                    Me.cmdPlay.Enabled = True
                    Me.cmdStop.Enabled = True
                    Me.cmdPause.Enabled = False

                    If MediaPlayer.Visible Then
                        MediaPlayer.Player.Ctlcontrols.pause()
                    End If

                ' When the media ends with repeat-all ticked, the next item is not started here.
                ' The timer starts it a few ticks later through tmrPlaynext_Tick.
                Case 8 ' media above ended
                    If chbrepeatAll.Checked Then
                        tmrPlaynext.Enabled = True
                    End If

            End Select

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source, "Setting Player Buttons", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Advances to the row after the playing marker, wrapping around. Example with 3 rows: marker
    ''' on 0 plays 1, marker on 2 plays 0, and no marker plays 0. Both players are stopped, loaded
    ''' with the same URL and title, and restarted, with the local one muted while the second window
    ''' is shown.
    ''' </summary>
    Private Sub cmdNext_Click() Handles cmdNext.Click
        WaitCursor()
        Try
            If lstviewPlaylist.Items.Count > 0 Then
                Dim iSelected As Integer
                iSelected = GetSelectedPlaylistIndex()

                PlayList_ClearStateImage()
                Player.Ctlcontrols.stop()

                Dim strTitle As String
                'Check which index is being played
                If iSelected = -1 Then 'Nothing selected so play first
                    Player.URL = Me.lstviewPlaylist.Items(0).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(0).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(0).ImageIndex = 3
                ElseIf iSelected = lstviewPlaylist.Items.Count - 1 Then 'At end so select first
                    Player.URL = Me.lstviewPlaylist.Items(0).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(0).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(0).ImageIndex = 3
                Else 'Must be somewhere in the middle so select next entry
                    Player.URL = Me.lstviewPlaylist.Items(iSelected + 1).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(iSelected + 1).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(iSelected + 1).ImageIndex = 3
                End If

                If MediaPlayer.Visible Then
                    MediaPlayer.Player.Ctlcontrols.stop()
                    MediaPlayer.Player.URL = Player.URL
                    MediaPlayer.lblTitlePlaying.Text = strTitle

                    If Not Player.settings.mute Then
                        cmbMute_Click()
                    End If

                    MediaPlayer.Player.Ctlcontrols.play()
                End If
                Player.Ctlcontrols.play()

            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of cmdNext_Click in the other direction. With 3 rows, marker on 2 plays 1, marker on
    ''' 0 wraps to row 2, and no marker plays row 0.
    ''' </summary>
    Private Sub cmdBack_Click() Handles cmdBack.Click
        WaitCursor()
        Try
            If lstviewPlaylist.Items.Count > 0 Then
                Dim iSelected As Integer
                iSelected = GetSelectedPlaylistIndex()

                PlayList_ClearStateImage()
                Player.Ctlcontrols.stop()

                Dim strTitle As String

                'Check which index is being played
                If iSelected = -1 Then 'Nothing selected so play first
                    Player.URL = Me.lstviewPlaylist.Items(0).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(0).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(0).ImageIndex = 3
                ElseIf iSelected = 0 Then 'At start so select last
                    Player.URL = Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(lstviewPlaylist.Items.Count - 1).ImageIndex = 3
                Else 'Must be somewhere in the middle so play selected item-1
                    Player.URL = Me.lstviewPlaylist.Items(iSelected - 1).SubItems(2).Text.ToString
                    strTitle = Me.lstviewPlaylist.Items(iSelected - 1).SubItems(1).Text.ToString
                    Me.lstviewPlaylist.Items(iSelected - 1).ImageIndex = 3
                End If

                If MediaPlayer.Visible Then
                    MediaPlayer.Player.Ctlcontrols.stop()
                    MediaPlayer.Player.URL = Player.URL
                    MediaPlayer.lblTitlePlaying.Text = strTitle

                    If Not Player.settings.mute Then
                        cmbMute_Click()
                    End If

                    MediaPlayer.Player.Ctlcontrols.play()
                End If
                Player.Ctlcontrols.play()

            End If

        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Playing Trailer", Me.Name.ToString)
        Finally
            Call SubMain.RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Ticking creates the second window again if unchecking had disposed it, places it on
    ''' Screen.AllScreens(1) with the chosen window state and the slider's volume, and shows it. If
    ''' a trailer is already playing, it is restarted from the start on both players with the local
    ''' one muted. Unticking disposes the window and unmutes the local player.
    ''' </summary>
    Private Sub chbScreen2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbScreen2.CheckedChanged
        Try
            Dim allScr As Screen()
            Dim fname As String

            If chbScreen2.Checked = True Then
                If MediaPlayer.IsDisposed Then
                    MediaPlayer = New frmMediaPlayer
                End If
                With MediaPlayer
                    allScr = Screen.AllScreens
                    .Left = allScr(1).Bounds.Left
                    .Top = allScr(1).Bounds.Top
                    If chbFullScreen.Checked = True Then
                        .WindowState = FormWindowState.Maximized
                    Else
                        .WindowState = FormWindowState.Normal
                    End If
                    MediaPlayer.Player.settings.volume = Me.barVolume.Value
                    .Show()

                End With

                If Player.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                    Player.Ctlcontrols.stop()

                    fname = Player.URL

                    ' Clearing and then setting the URL again reloads the file, so both players
                    ' begin from the same starting point.
                    Player.URL = ""
                    Player.URL = fname

                    MediaPlayer.Player.URL = fname
                    ' Relies on the playing marker being set; a file that started playing without
                    ' a marked row would make GetSelectedPlaylistIndex return -1, and the indexer
                    ' would throw into the Catch.
                    MediaPlayer.lblTitlePlaying.Text = Me.lstviewPlaylist.Items(GetSelectedPlaylistIndex()).SubItems(1).Text.ToString

                    If Not Player.settings.mute Then
                        cmbMute_Click()
                    End If
                    MediaPlayer.Player.Ctlcontrols.play()
                    Player.Ctlcontrols.play()
                End If

            Else
                MediaPlayer.Dispose()
                If Player.settings.mute Then
                    cmbMute_Click()
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Selecting/Un-selecting Monitor 2", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only acts on a visible second window. Otherwise the checkbox value is read when chbScreen2
    ''' shows the window.
    ''' </summary>
    Private Sub chbFullScreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFullScreen.CheckedChanged
        Try
            If MediaPlayer.Visible Then
                If chbFullScreen.Checked = True Then
                    MediaPlayer.WindowState = FormWindowState.Maximized
                Else
                    MediaPlayer.WindowState = FormWindowState.Normal
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing window state on Monitor 2", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each position change on the local player, such as a seek, is copied to the second window so
    ''' both show the same point in the trailer.
    ''' </summary>
    Private Sub Player_PositionChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PositionChangeEvent) Handles Player.PositionChange
        Try
            If MediaPlayer.Visible Then
                With MediaPlayer
                    .Player.Ctlcontrols.currentPosition = e.newPosition
                End With
            End If
        Catch ex As Exception
            Call MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With the frame on, the second window gets a 3D border and its control box. With the frame
    ''' off, it becomes borderless and is moved back to the corner of Screen.AllScreens(1), and the
    ''' full-screen choice is applied again.
    ''' </summary>
    Private Sub chbWindowFrame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWindowFrame.CheckedChanged
        Try
            If MediaPlayer.Visible Then
                If chbWindowFrame.Checked = True Then
                    MediaPlayer.FormBorderStyle = FormBorderStyle.Fixed3D
                    MediaPlayer.MaximizeBox = True
                    MediaPlayer.MinimizeBox = True
                    MediaPlayer.ControlBox = True

                Else
                    With MediaPlayer
                        .MaximizeBox = False
                        .MinimizeBox = False
                        .ControlBox = False
                        .FormBorderStyle = FormBorderStyle.None

                        Dim allScr As Screen() = Screen.AllScreens
                        .Left = allScr(1).Bounds.Left
                        .Top = allScr(1).Bounds.Top

                        If chbFullScreen.Checked = True Then
                            .WindowState = FormWindowState.Maximized
                        Else
                            .WindowState = FormWindowState.Normal
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing window state on Monitor 2", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets stretching on both players together, and only while the second window is visible.
    ''' </summary>
    Private Sub chbStretchVideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbStretchVideo.CheckedChanged
        Try
            If MediaPlayer.Visible Then
                If chbStretchVideo.Checked = True Then
                    MediaPlayer.Player.stretchToFit = True
                    Player.stretchToFit = True
                Else
                    MediaPlayer.Player.stretchToFit = False
                    Player.stretchToFit = False
                End If
            End If
        Catch ex As Exception
            Call SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing window state on Monitor 2", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Drag and Drop"
    ''' <summary>
    ''' Handles drags from both list views. Only rows whose SubItems(1) names an existing file are
    ''' packed, under a custom data format that DragEnter and DragDrop look for.
    ''' </summary>
    Private Sub lstviewPlaylist_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstviewPlaylist.ItemDrag, lstviewTrailersFound.ItemDrag
        'Need to do it this way as unboud list view tries to do a drag and drop on an empty row
        Dim arrRows(sender.SelectedItems.Count - 1) As ListViewItem
        Dim row As ListViewItem
        Dim j As Integer = 0
        ' The array is sized for the whole selection, and rows that fail the file check leave
        ' trailing Nothing slots. DragDrop skips those slots.
        For Each row In sender.SelectedItems
            If File.Exists(row.SubItems(1).Text) Then
                arrRows(j) = row
                j = j + 1
            End If
        Next
        DragFromPlaylist = sender Is Me.lstviewPlaylist
        ' The format name passed to DataObject must match the string that DragEnter and DragDrop
        ' query, or drops are refused.
        sender.DoDragDrop(New DataObject("System.Windows.Forms.ListViewItem()", arrRows), DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Allows a drop only when the data uses the custom row-array format, so files dragged in from
    ''' outside are refused with no effect.
    ''' </summary>
    Private Sub lstviewPlaylist_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstviewPlaylist.DragEnter, lstviewTrailersFound.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem()") Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A drop on the playlist appends each packed row as number, title (the row's Text) and path
    ''' (SubItems(1)), the same layout AddItemToPlaylist builds. A drop from the playlist on the
    ''' found list removes the selected playlist row once per dragged entry.
    ''' </summary>
    Private Sub lstviewPlaylist_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstviewPlaylist.DragDrop, lstviewTrailersFound.DragDrop
        Dim target() As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem()")
        Dim row As ListViewItem
        Dim i As Integer = 0

        ' The counter i runs beside the For Each so target(i) is the same row as the loop
        ' variable. Nothing slots and rows with empty Text are not added.
        For Each row In target
            If sender Is Me.lstviewPlaylist Then
                'Check that item is a playlist item
                If target(i) IsNot Nothing AndAlso target(i).Text <> "" Then 'At the moment, only check that there is an item to be dragged

                    'Add item to playlist
                    sender.Items.Add(lstviewPlaylist.Items.Count + 1)
                    ' In this branch sender is lstviewPlaylist, so Items.Count-1 is the row just
                    ' added.
                    sender.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(target(i).Text)
                    sender.Items(lstviewPlaylist.Items.Count - 1).SubItems.Add(target(i).SubItems(1).Text)
                    sender.Items(lstviewPlaylist.Items.Count - 1).Imageindex = 2
                End If
            ElseIf DragFromPlaylist AndAlso lstviewPlaylist.SelectedItems.Count > 0 Then
                'Remove item from playlist
                Me.lstviewPlaylist.Items.Remove(lstviewPlaylist.SelectedItems(0))
            End If
            i = i + 1
        Next

    End Sub

#End Region
    ''' <summary>
    ''' Counts timer ticks since the end of the last trailer. It is reset to zero only after the
    ''' next trailer has been started.
    ''' </summary>
    Private Count As Integer
    ''' <summary>
    ''' Delays repeat-all. Count goes 0 to 1 to 2 to 3 on the first three ticks, and the fourth tick
    ''' calls cmdNext_Click, resets the count and stops the timer until the next media-ended event
    ''' enables it again.
    ''' </summary>
    Private Sub tmrPlaynext_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlaynext.Tick
        If Count = 3 Then
            cmdNext_Click()
            Count = 0
            tmrPlaynext.Stop()
            tmrPlaynext.Enabled = False
        Else
            Count += 1
        End If
    End Sub


End Class
