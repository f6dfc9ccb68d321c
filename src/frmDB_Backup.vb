''' <summary>
''' A Windows form that copies the main and security Access database files into a chosen backup
''' folder, lists the .mdb files found in that folder, and compacts the backups selected in the
''' list. On load it reads the backup folder and both checkbox states from SubMain.GetConSet, shows
''' the size and modified time of the live databases, fills the list and builds the list's context
''' menu. On success, backing up, picking a new non-empty folder, refreshing, compacting and the
''' load-all button each end by calling LoadPreviousBackups, which rebuilds the list from the folder
''' in tbxBacktoFolder. The date picker instead calls LoadBackupsbyDate, which filters the list to
''' one creation day. The list's column layout (name in column 2, full path in column 4) is the
''' state the compact handler reads back.
''' </summary>
Public Class frmDB_Backup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmDB_Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        Call SetColourScheme()
        ' LoadPreviousBackups reads its folder from this text box, so the box must be filled
        ' before that call below.
        tbxBacktoFolder.Text = SubMain.GetConSet(6)
        chbBackupMain.Checked = SubMain.GetConSet(7)
        chbBackupSecurity.Checked = SubMain.GetConSet(8)
        Call LoadFileAtt()
        Call LoadPreviousBackups()
        Call CreateGridMenu()
    End Sub

    Private Sub frmDB_Backup_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder and changes nothing unless
    ''' EnableColourScheme reads "TRUE". Any error, such as a bad colour string, is reported through
    ''' AppErrors instead of being thrown.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim myconfig As clsConfigSettingClass
            myconfig = New clsConfigSettingClass()
            myconfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If myconfig.MyGet("EnableColourScheme") = "TRUE" Then
                If myconfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(myconfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                Dim txt As Control
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' those children keep their own.
                For Each txt In BlendPanel1.Controls
                    txt.ForeColor = ColorTranslator.FromHtml(myconfig.MyGet("FontColour"))
                Next

                ' A BlendDir value not matched below leaves the panel's current blend unchanged.
                Select Case myconfig.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(myconfig.MyGet("StartColour")), ColorTranslator.FromHtml(myconfig.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the labels for the two live databases, which sit under GetConSet(1) in a Database
    ''' subfolder. If either file is missing, FileLen throws, the catch reports it, and the later
    ''' labels stay unset.
    ''' </summary>
    Private Sub LoadFileAtt()
        Try
            Dim dbfile As String = SubMain.GetConSet(1) & "\Database\VideoJunky_Database.mdb"
            Dim secfile As String = SubMain.GetConSet(1) & "\Database\VideoJunky_Security.mdb"
            ' Size in Kb to one decimal: the byte count is formatted with group separators, read
            ' back as a Double, divided by 1000 and rounded, so 1234567 bytes shows as 1234.6 Kb.
            lblVJMain_Size.Text = Math.Round((CType(Format(FileLen(dbfile), "#,##0;(#,##0)"), Double) / 1000), 1) & " Kb"
            lblVJSec_Size.Text = Math.Round((CType(Format(FileLen(secfile), "#,##0;(#,##0)"), Double) / 1000), 1) & " Kb"
            lblVJMain_Mod.Text = FileDateTime(dbfile)
            lblVJSec_Mod.Text = FileDateTime(secfile)
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading File Attributes", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from every .mdb file in the backup folder, newest first. If the folder
    ''' does not exist, GetFiles throws, the error is reported, and the list stays empty.
    ''' </summary>
    Private Sub LoadPreviousBackups()
        Try
            lstviewLastBackups.Sorting = SortOrder.None
            lstviewLastBackups.Items.Clear()
            Dim idx As Integer
            idx = 0
            Dim strGrep As String
            strGrep = "*.mdb"
            ' Get rid of grep parameters for filtering with Dir()...
            If strGrep.IndexOf("(") >= 0 Then
                strGrep = strGrep.Substring(0, strGrep.IndexOf("("))
            End If
            ' The folder comes from the text box, so this reflects whatever path is shown, not a
            ' saved setting.
            Dim diFile As New System.IO.DirectoryInfo(tbxBacktoFolder.Text)
            Dim files() As IO.FileInfo = diFile.GetFiles(strGrep)
            ' Comparing b to a rather than a to b sorts by creation time in descending order.
            Array.Sort(files, Function(a, b) b.CreationTime.CompareTo(a.CreationTime))
            For Each file As IO.FileInfo In files
                ' Add the item to listview
                lstviewLastBackups.Items.Add(file.CreationTime.ToUniversalTime)
                ' Add subitems
                lstviewLastBackups.Items(idx).SubItems.Add(file.LastAccessTime.ToUniversalTime)
                ' Columns: 0 creation time (UTC), 1 last access (UTC), 2 file name, 3 size, 4 full
                ' path. mnuCompact_Click reads columns 2 and 4.
                lstviewLastBackups.Items(idx).SubItems.Add(file.Name.ToString)
                ' Size rounded to whole Kb, so 2048000 bytes shows as 2048 Kb. idx equals the row
                ' just added because the list was cleared first.
                lstviewLastBackups.Items(idx).SubItems.Add(Math.Round((CType(Format(CDbl(file.Length.ToString), "#,##0;(#,##0)"), Double) / 1000), 0) & " Kb")
                lstviewLastBackups.Items(idx).SubItems.Add(file.FullName)
                lstviewLastBackups.Items(idx).ImageIndex = 4
                ' Increment the counter
                idx = idx + 1
            Next file
            ' Sorting stays off after all rows exist, keeping them in the order added: by
            ' creation time, newest first.
            lstviewLastBackups.Sorting = SortOrder.None
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Previous Backups", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the same rows as LoadPreviousBackups, but only for files whose creation day matches
    ''' the date picker. The file time is converted to UTC before formatting, while the picker value
    ''' is formatted as is. The two are compared as dd/MM/yy strings.
    ''' </summary>
    Private Sub LoadBackupsbyDate()
        Try
            lstviewLastBackups.Sorting = SortOrder.None
            lstviewLastBackups.Items.Clear()
            Dim idx As Integer
            idx = 0
            Dim strGrep As String
            strGrep = "*.mdb"
            ' Get rid of grep parameters for filtering with Dir()...
            If strGrep.IndexOf("(") >= 0 Then
                strGrep = strGrep.Substring(0, strGrep.IndexOf("("))
            End If
            Dim diFile As New System.IO.DirectoryInfo(tbxBacktoFolder.Text)
            Dim files() As IO.FileInfo = diFile.GetFiles(strGrep)
            ' No sort is done here, so rows are added in the order GetFiles returns them.
            For Each file As IO.FileInfo In files
                If Format(file.CreationTime.ToUniversalTime, "dd/MM/yy") = Format(Me.dtpDateCreated.Value, "dd/MM/yy") Then
                    ' Add the item to listview
                    lstviewLastBackups.Items.Add(file.CreationTime.ToUniversalTime)
                    ' Add subitems
                    lstviewLastBackups.Items(idx).SubItems.Add(file.LastAccessTime.ToUniversalTime)
                    lstviewLastBackups.Items(idx).SubItems.Add(file.Name.ToString)
                    lstviewLastBackups.Items(idx).SubItems.Add(Math.Round((CType(Format(CDbl(file.Length.ToString), "#,##0;(#,##0)"), Double) / 1000), 0) & " Kb")
                    lstviewLastBackups.Items(idx).SubItems.Add(file.FullName)
                    lstviewLastBackups.Items(idx).ImageIndex = 4
                    ' Increment the counter
                    idx = idx + 1
                End If
            Next file
            ' Turning on Descending after filling the list sorts rows by their first-column text,
            ' which is the creation time compared as a string rather than as a date.
            lstviewLastBackups.Sorting = SortOrder.Descending
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Backups by Date", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each ticked database into the backup folder under a name built from the current time.
    ''' The name is day-month-year, then hour-minute-second, then " Main Storage.mdb" or " Security
    ''' Storage.mdb". An existing file of that name is overwritten. A missing source shows a
    ''' message, and the other database is still processed.
    ''' </summary>
    Private Sub BackupDBNow()
        SubMain.WaitCursor()
        Dim destfilepath As String
        Dim filemainpath As String
        Dim filesecpath As String
        Try
            pgProgress.Visible = True
            pgProgress.Value = 20
            If chbBackupMain.Checked = True Then
                ' The source path comes from GetConSet(10), not from the Database path that
                ' LoadFileAtt displays.
                filemainpath = SubMain.GetConSet(10)
                If System.IO.File.Exists(filemainpath) Then
                    destfilepath = Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & _
                            Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Main Storage.mdb"
                    System.IO.File.Copy(filemainpath, tbxBacktoFolder.Text & "\" & destfilepath, True)
                    'Added to change password automatically on backed-up files.
                    Call SubMain.InsertDBPassword(destfilepath, SubMain.GetConSet(3))
                Else
                    MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            pgProgress.Value = 70
            If chbBackupSecurity.Checked = True Then
                filesecpath = SubMain.GetConSet(11)
                If System.IO.File.Exists(filesecpath) Then
                    destfilepath = Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & _
                            Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Security Storage.mdb"
                    System.IO.File.Copy(filesecpath, tbxBacktoFolder.Text & "\" & destfilepath, True)
                    'Added to change password automatically on backed-up files.
                    Call SubMain.InsertDBPassword(destfilepath, SubMain.GetConSet(2))
                Else
                    MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            pgProgress.Value = 90
            ' The list is refreshed only when no exception occurred; the Finally block hides and
            ' resets the progress bar either way.
            Call LoadPreviousBackups()
            pgProgress.Value = 100
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Backing-up Databases", Me.Name.ToString)
        Finally
            pgProgress.Visible = False
            pgProgress.Value = 0
        End Try
    End Sub

    ''' <summary>
    ''' Compacts a database through DAO into temp000001.mdb in the startup folder, copies the result
    ''' over the original, and then deletes the temp file. The password is looked up by file name
    ''' first. If that gives Nothing, it is looked up by the full folder and name. If compaction
    ''' throws, the original file is not overwritten and the error goes to the caller.
    ''' </summary>
    Private Sub CompactFile(ByVal DatabasePath As String, ByVal FileName As String)
        Dim eng As New DAO.DBEngine
        eng.CompactDatabase(DatabasePath, Application.StartupPath & "\temp000001.mdb", , , ";pwd=" & If(SubMain.GetDBPassword(FileName), SubMain.GetDBPassword(IO.Path.GetDirectoryName(DatabasePath) & "\" & FileName)))
        System.IO.File.Copy(Application.StartupPath & "\temp000001.mdb", DatabasePath, True)
        System.IO.File.Delete(Application.StartupPath & "\temp000001.mdb")
    End Sub

    ''' <summary>
    ''' Clears the list's context menu before adding items, so repeated calls do not duplicate
    ''' entries. The two items use the same handlers as cntxtRefresh and mnuCompact.
    ''' </summary>
    Private Sub CreateGridMenu()
        Dim RefreshList As New EventHandler(AddressOf cntxtRefresh_Click)
        Dim CompactFile As New EventHandler(AddressOf mnuCompact_Click)
        ' The image list is set before the menu items are created.
        gsmnustyle3.CMenuItem.SetImageList = imglist_Icons
        Me.cntxtMnu_BackupGrid.MenuItems.Clear()
        With Me.cntxtMnu_BackupGrid.MenuItems
            .Add(New gsmnustyle3.CMenuItem(9, "&Refresh List   ", RefreshList, Shortcut.CtrlR, True))
            .Add(New gsmnustyle3.CMenuItem(8, "&Compact/Repair Database  ", CompactFile, Shortcut.CtrlC, False))
        End With
    End Sub

    ''' <summary>
    ''' This button and cmdBackupNow both run the same backup.
    ''' </summary>
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        Call BackupDBNow()
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. After a cancel, SelectedPath keeps any earlier choice, so
    ''' the list can be reloaded from that folder again.
    ''' </summary>
    Private Sub cmdBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupPath.Click
        SubMain.WaitCursor()
        Try
            FolderBrowser.ShowDialog()
            If FolderBrowser.SelectedPath.ToString <> "" Then
                tbxBacktoFolder.Text = FolderBrowser.SelectedPath.ToString
                Call LoadPreviousBackups()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Changing Backup Path", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cntxtRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntxtRefresh.Click
        Call LoadPreviousBackups()
    End Sub

    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdBackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupNow.Click
        Call BackupDBNow()
    End Sub

    ''' <summary>
    ''' Compacts each selected backup, using the full path in column 4 and the name in column 2. The
    ''' first failure stops the loop and skips the success balloon. The list is reloaded afterwards
    ''' so the sizes reflect the compacted files.
    ''' </summary>
    Private Sub mnuCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompact.Click
        Try
            If lstviewLastBackups.SelectedIndices.Count > 0 Then
                Dim i As Integer
                For i = 0 To (lstviewLastBackups.SelectedIndices.Count - 1)
                    CompactFile(lstviewLastBackups.SelectedItems(i).SubItems(4).Text, lstviewLastBackups.SelectedItems(i).SubItems(2).Text)
                Next
                Call SubMain.BallonError("Video Junky", "Compacted Successfully!", lstviewLastBackups)
                Call LoadPreviousBackups()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Compacting And Repairing Databases", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each date change refilters the list; cmdLoadAll restores the full, newest-first list.
    ''' </summary>
    Private Sub dtpDateCreated_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDateCreated.ValueChanged
        Call LoadBackupsbyDate()
    End Sub

    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        Call LoadPreviousBackups()
    End Sub

End Class
