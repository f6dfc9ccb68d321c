Public Class frmDB_Restore

#Region "Variables"


#End Region

    ''' <summary>
    ''' The folder must be set before LoadPreviousBackups, because that method reads
    ''' tbxBackFolder.Text. An empty or missing folder makes the loader throw, and AppErrors reports
    ''' it.
    ''' </summary>
    Private Sub frmDB_Restore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Style Forms
        StyleXP(Me)

        'Configure Form
        SetColourScheme()

        'Load Backup Path
        tbxBackFolder.Text = GetConSet(6)

        'Load Last Backups
        LoadPreviousBackups()

        'Create Grid Menu
        CreateGridMenu()
    End Sub

    ''' <summary>
    ''' The scheme is applied only when EnableColourScheme is exactly "TRUE". A colour string that
    ''' cannot be parsed throws into the Catch. Any settings applied before the failure stay in
    ''' place.
    ''' </summary>
    Friend Sub SetColourScheme()
        'Set the colour scheme for the form
        Try
            'Create instance for getting config file settings
            Dim objConfig As New clsConfigSettingClass

            'Set the location of the config file
            objConfig.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            'Get the settings from the config file
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then
                'Check what toolbar setting is used                          
                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    'Set up the toolbar style
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True

                    'Set the colour
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    'Set to default
                    CommandBar1.CustomBackground = False
                End If

                'Setting the form style
                Dim ctl As Control
                ' Every control on the panel gets the font colour, including the toolbar and the
                ' folder text box.
                For Each ctl In Me.BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(objConfig.MyGet("FontColour"))
                Next

                'Check what direction
                Dim CheckDir As String = objConfig.MyGet("BlendDir")

                'Check the direction
                If CheckDir = "Horizontal" Then
                    ' If BlendDir is none of the four handled values, the designer's SteelBlue
                    ' blend is kept.
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf CheckDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf CheckDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf CheckDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                End If

                'Refresh the form
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub LoadPreviousBackups()

#Region "Variables"

        'Declare varibales
        Dim int_Number As Integer            'Holds numbers
        Dim str_WildCard As String           'Holds the wild card type
        Dim f_File As System.IO.FileInfo     'Holds file info
        Dim ar_Files() As System.IO.FileInfo 'Array Holds all the files

#End Region

        'Change Cursor
        WaitCursor()

        ' Sorting must be None before items are added. With sorting on, Items.Add inserts in
        ' sorted position, and Items(int_Number) would then point at a different row than the one
        ' just added.
        Try

#Region "Loading The Backups"

            'SetSorting to none
            lstviewLastBackups.Sorting = SortOrder.None

            'Clear the list
            lstviewLastBackups.Items.Clear()

            'Set number to zero
            int_Number = 0

            'Set search type
            str_WildCard = "*.mdb"

            'Check to see if there is ripline info at the end of the string and if so remove it
            If str_WildCard.IndexOf("(") >= 0 Then
                str_WildCard = str_WildCard.Substring(0, str_WildCard.IndexOf("("))
            End If

            'Get folder location
            Dim str_BSearch As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(tbxBackFolder.Text)

            'Get the most current files
            ar_Files = str_BSearch.GetFiles(str_WildCard)

            'Cycle through the files
            For Each f_File In ar_Files

#Region "Loading Files"

                'Add the first item
                lstviewLastBackups.Items.Add(f_File.CreationTime.ToUniversalTime().ToString("yyyy-MM-dd HH:mm:ss"))
                lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.LastAccessTime.ToUniversalTime())

                'Add the file name
                lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.Name.ToString())
                ' The size is formatted with thousands separators, parsed back to a number,
                ' divided by 1000 and rounded half to even. For example, 1,536,000 bytes gives
                ' 1536 Kb, and 2,500 bytes gives 2 Kb.
                lstviewLastBackups.Items(int_Number).SubItems.Add(Math.Round(CDbl(Format(CDbl(f_File.Length.ToString()), "#,##0;(#,##0)")) / 1000, 0) & " Kb")
                ' Both restore handlers read the file name from sub-item 2 and the full path from
                ' sub-item 4. Keep this column order when adding sub-items.
                lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.FullName)

                'Add icon
                lstviewLastBackups.Items(int_Number).ImageIndex = 0

                'Add to counter
                int_Number = int_Number + 1

#End Region

            Next

#End Region

#Region "Sorting"

            'Set sorting to Descending, Latest date at the top
            If int_Number > 0 Then lstviewLastBackups.Sorting = SortOrder.Descending

#End Region

        Catch ex As Exception
            ' On failure the list may hold only the rows added before the exception.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Backups", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike LoadPreviousBackups, this always leaves sorting Descending, even when no file
    ''' matches.
    ''' </summary>
    Private Sub LoadBackupsbyDate()

#Region "Variables"

        'Declare varibales
        Dim int_Number As Integer            'Holds times added
        Dim str_WildCard As String           'Holds the wild card type
        Dim f_File As System.IO.FileInfo     'Holds file info
        Dim ar_Files() As System.IO.FileInfo 'Array Holds all the files

#End Region

        'Change Cursor
        WaitCursor()

        ' Sorting is set to None before adding for the same reason: Items(int_Number) has to be
        ' the row that was just added.
        Try
#Region "Loading The Backups"

            'SetSorting to none
            lstviewLastBackups.Sorting = SortOrder.None

            'Clear the list
            lstviewLastBackups.Items.Clear()

            'Set number to zero
            int_Number = 0

            'Set search type
            str_WildCard = "*.mdb"

            'Check to see if there is ripline info at the end of the string and if so remove it
            If str_WildCard.IndexOf("(") >= 0 Then
                str_WildCard = str_WildCard.Substring(0, str_WildCard.IndexOf("("))
            End If

            'Get folder location
            Dim str_BSearch As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(tbxBackFolder.Text)

            'Get the most current files
            ar_Files = str_BSearch.GetFiles(str_WildCard)

            'Cycle through the files
            For Each f_File In ar_Files

#Region "Loading Files"

                ' A file is listed only when its UTC creation day, month and two-digit year equal
                ' those of the picked date. The time of day is ignored.
                If Format(f_File.CreationTime.ToUniversalTime, "dd/MM/yy") = Format(dtpDateCreated.Value, "dd/MM/yy") Then
                    'Add the first item
                    lstviewLastBackups.Items.Add(f_File.CreationTime.ToUniversalTime())
                    lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.LastAccessTime.ToUniversalTime())

                    'Add the file name
                    lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.Name.ToString())
                    lstviewLastBackups.Items(int_Number).SubItems.Add(Math.Round(CDbl(Format(CDbl(f_File.Length.ToString()), "#,##0;(#,##0)")) / 1000, 0) & " Kb")
                    lstviewLastBackups.Items(int_Number).SubItems.Add(f_File.FullName)

                    'Add icon
                    lstviewLastBackups.Items(int_Number).ImageIndex = 4

                    'Add to counter
                    int_Number = int_Number + 1
                End If

#End Region

            Next

#End Region

#Region "Sorting"

            'Set sorting to Descending, Latest date at the top
            lstviewLastBackups.Sorting = SortOrder.Descending

#End Region

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Backups By Date", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only backups whose file name, after its first 20 characters, is exactly "Main Storage.mdb"
    ''' or "Security Storage.mdb" can be restored. A 20-character stamp such as "05-03-2006 14-07-09
    ''' " followed by "Main Storage.mdb" matches. Copies kept in Old Databases end in
    ''' "-Restore.mdb", so they never match. Nothing is copied unless the user answers Yes and the
    ''' current database file exists.
    ''' </summary>
    Private Sub RestoreDB(ByVal FilePath As String, ByVal FileName As String)
        'Change cursor
        WaitCursor()

        'Restore the database
        Try
            'Declare variables
            Dim str_Backup As String
            ' The current database is copied to Old Databases before the backup overwrites it. If
            ' that first copy throws, the overwrite never runs and the current file is left as it
            ' was. The kept copy is stamped to the second with overwrite on, so two restores
            ' within the same second keep only the later copy.
            Dim str_DBName As String
            Dim SQLstring As String

            'Holds the user's response
            Dim intResponse As DialogResult

            'Present the confirmation
            intResponse = MessageBox.Show("Warning: The password of your selected database might be different to the current database. You can can check the password log file to see if there where any password changes arround the created date." & vbNewLine & "If there where changes, you need to reset the password." & vbNewLine & vbNewLine & _
                    "Are you sure you want to restore the database?", "Restoring database...", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            'Check response
            If intResponse = DialogResult.Yes Then
                'Get file name
                str_DBName = Trim(Mid(FileName.ToString, 21))

                'Start checking file name
                If str_DBName = "Main Storage.mdb" Then
#Region "Moving The Database File for the Main Database"

                    'Set database file path
                    SQLstring = GetConSet(1) & "\Database\VideoJunky_Database.mdb"

                    'Close Connections
                    CloseConnections()

                    'Open Connections
                    OpenConfigDBConnection()

                    'Check to see if file exists before moving
                    If System.IO.File.Exists(SQLstring) = True Then
                        'Have to do this to stop erroring if files already exist
                        str_Backup = GetConSet(1) & "\Old Databases\" & Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Main Storage-Restore.mdb"

                        'Backup the old database
                        System.IO.File.Copy(SQLstring, str_Backup, True)

                        'Move a copy of the database to a new name
                        System.IO.File.Copy(FilePath, SQLstring, True)

                        'Start message
                        MessageBox.Show("Main database restored to selected date and time", "Restored successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Error message
                        MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    OpenConnections()

#End Region

                ElseIf str_DBName = "Security Storage.mdb" Then
#Region "Moving The Database File for the Security Database"

                    'Set database file path
                    SQLstring = GetConSet(1) & "\Database\VideoJunky_Security.mdb"

                    'Check to see if file exists before moving
                    If System.IO.File.Exists(SQLstring) = True Then
                        'Have to do this to stop erroring if files already exist
                        str_Backup = GetConSet(1) & "\Old Databases\" & Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Security Storage-Restore.mdb"

                        'Backup the old database
                        System.IO.File.Copy(SQLstring, str_Backup, True)

                        'Move a copy of the database to a new name
                        System.IO.File.Copy(FilePath, SQLstring, True)

                        'Start message
                        MessageBox.Show("Security database restored to selected date and time", "Restored successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Error message
                        MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

#End Region

                Else
                    'Display balloon
                    BallonError("Invalid Backup File", "Please select a valid backup created by video junky", lstviewLastBackups)
                End If
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Restoring Database", Me.Name.ToString)
            If VJDBConn.State = ConnectionState.Closed Then OpenConnections()
        End Try

    End Sub

#Region "Toolbar And List Menu"

    ''' <summary>
    ''' The designer's menu item is cleared and replaced here. The new item reaches
    ''' mnuRestoreDB_Click through RestoreDBItem, with Ctrl+R as its shortcut.
    ''' </summary>
    Private Sub CreateGridMenu()
        'Set up events
        Dim RestoreDBItem As New System.EventHandler(AddressOf mnuRestoreDB_Click)

        'Set the Imagelist
        gsmnustyle3.CMenuItem.SetImageList = imglist_Icons

        'Clear the menu
        cntxtMnu_RestoreGrid.MenuItems.Clear()

        'Create the menu items
        With cntxtMnu_RestoreGrid.MenuItems
            .Add(New gsmnustyle3.CMenuItem(0, "&Restore Database  ", RestoreDBItem, Shortcut.CtrlR, False))
        End With
    End Sub

#End Region

#Region "Toolbar Buttons"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        WaitCursor()

        'Close
        Me.Close()
    End Sub

#End Region

#Region "Time Date Buttons"

    ''' <summary>
    ''' Every change of the picked date reloads the list with only that day's backups. Load All
    ''' brings back the full folder.
    ''' </summary>
    Private Sub dtpDateCreated_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDateCreated.ValueChanged
        'Load backups
        LoadBackupsbyDate()
    End Sub

    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        'Load backups
        LoadPreviousBackups()
    End Sub

#End Region

#Region "Backup Path Button"

    Private Sub cmdBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupPath.Click
        WaitCursor()

        Try
            'Show 
            FolderBrowser.ShowDialog()

            'Check if something is slected
            If FolderBrowser.SelectedPath.ToString <> "" Then
                ' The folder is changed only when SelectedPath is not empty. The list is then
                ' reloaded from the new folder.
                tbxBackFolder.Text = FolderBrowser.SelectedPath.ToString

                LoadPreviousBackups()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Backup Path", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Restore Buttons"

    ''' <summary>
    ''' Only the first selected row is restored, even when several rows are selected.
    ''' </summary>
    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        If lstviewLastBackups.SelectedIndices.Count = 0 Then
            'Display balloon
            BallonError("", "Please select a database to restore", lstviewLastBackups)
        Else
            'Restore DB
            RestoreDB(lstviewLastBackups.SelectedItems(0).SubItems(4).Text, lstviewLastBackups.SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

    ''' <summary>
    ''' This runs the same checks as the toolbar button and restores only the first selected row.
    ''' </summary>
    Private Sub mnuRestoreDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestoreDB.Click
        If lstviewLastBackups.SelectedIndices.Count = 0 Then
            'Display balloon
            BallonError("", "Please select a database to restore", lstviewLastBackups)
        Else
            'Restore DB
            RestoreDB(lstviewLastBackups.SelectedItems(0).SubItems(4).Text, lstviewLastBackups.SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

#End Region

End Class
