' Compacts and repairs the program's two Access databases as soon as the form loads, optionally
' backing them up first, and reports each stage through a progress bar and a label. Load applies
' the styling, then the colour scheme from the config file, then runs the whole job before the
' window is set to normal. RunCompression sets the order: backup, close connections, compact each
' database through a temporary file, then reopen connections. File paths and passwords come from
' GetConSet, and failures are passed to AppErrors rather than thrown.
Option Explicit On

Imports System.IO


Public Class frmDB_CompactRepair
#Region " Windows Form Designer generated code "

#End Region
#Region "Form Load"
    ''' <summary>
    ''' The compaction runs inside Load, so the form has finished its work by the time the handler
    ''' returns.
    ''' </summary>
    Private Sub frmDB_CompactRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        Call SetColourScheme()
        Call RunCompression()
        Me.WindowState = FormWindowState.Normal
    End Sub
#End Region
#Region "Colour Scheme"
    Friend Sub SetColourScheme()
        Try
            Dim strMyString As String
            Dim objControl As Control
            Dim objConfigFile As New clsConfigSettingClass
            'Specifiy the document to be used to get the settings...
            objConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"
            'This is a boolean value, either TRUE (you want to change the standard colours) or FALSE (you don't want to change the standard colours)
            If objConfigFile.MyGet("EnableColourScheme") = "TRUE" Then
                'Change Font Colour....
                For Each objControl In Me.BlendPanel1.Controls
                    objControl.ForeColor = ColorTranslator.FromHtml(objConfigFile.MyGet("FontColour"))
                Next

                ' A BlendDir value other than these four keeps the current blend, though the font
                ' colour above has already been changed.
                strMyString = objConfigFile.MyGet("BlendDir")
                If strMyString = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigFile.MyGet("EndColour")))
                ElseIf strMyString = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigFile.MyGet("EndColour")))
                ElseIf strMyString = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigFile.MyGet("EndColour")))
                ElseIf strMyString = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfigFile.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigFile.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch exError As Exception
            ' An unreadable colour string makes ColorTranslator throw, which lands here and skips
            ' the rest of the styling.
            AppErrors(exError.Message, exError.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region
#Region "Run Compression"
    Private Sub RunCompression()
        Try
            Me.pgProgress.Visible = True
            Me.pgProgress.BringToFront()
            Me.pgProgress.Value = 10
            Dim blvalue As New clsConfigSettingClass


            'Load Database Location Config File
            blvalue.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The setting is converted to a Boolean for this test; if it is false, no copy is made
            ' before the files are rewritten.
            If blvalue.MyGet("BackupOnCompact") = True Then
                Me.lblComment.Text = "Creating backups..."
                BackupDBNow()
            End If
            Me.pgProgress.Value = 30
            Me.lblComment.Text = "Closing Connections..."
            ' The databases are compacted while the program's connections to them are closed,
            ' because DAO compacts a database file that nobody else has open.
            CloseConnections()
            OpenConfigDBConnection()
            Me.pgProgress.Value = 40

            'Do the Compact & Repair for the Main database
            Me.lblComment.Text = "Compacting & Repairing Main database..."
            ' The main database is compacted before the security database, each with its own
            ' password from GetConSet.
            CompactFile(GetConSet(1) & "\Database\VideoJunky_Database.mdb", GetConSet(3))
            Me.pgProgress.Value = 55

            'Do the Compact & Repair for the Security database
            Me.lblComment.Text = "Compacting & Repairing Security Database..."
            CompactFile(GetConSet(1) & "\Database\VideoJunky_Security.mdb", GetConSet(2))
            Me.pgProgress.Value = 70

            ' Connections are reopened only after both files have been replaced, so later queries
            ' see the compacted files.
            Me.lblComment.Text = "Opening connections..."
            OpenConnections()
            Me.pgProgress.Value = 90
            Me.lblComment.Text = "Database Compact & Repair complete..."
            Me.cmdCancel.Text = "Close"
            Me.Text = "Completed"
            Me.pgProgress.Value = 100

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Running Database Compression", Me.Name.ToString)
            ' If a step fails, the program's connections are reopened when VJDBConn is closed. The
            ' progress bar stays at the last value it reached, and the button keeps its Cancel
            ' text.
            If VJDBConn.State = ConnectionState.Closed Then OpenConnections()
        End Try
    End Sub
#End Region
#Region "Backup the Databases"
    Private Sub BackupDBNow()
        WaitCursor()
        'We can now backup our current databases for use at a later date
        Dim strValue As String
        Dim strpathforbackup As String

        Try
            'Backup Main Store
            strpathforbackup = CStr(GetConSet(10))
            If File.Exists(strpathforbackup) Then
                ' The name is stamped down to the second as dd-MM-yyyy HH-mm-ss. Copy overwrites
                ' an existing file, so two backups in the same second keep only the later one.
                strValue = CStr(GetConSet(6) & "\" & Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Main Storage.mdb")

                File.Copy(strpathforbackup, strValue, True)
                ' The backup copy is passed to InsertDBPassword with the same password that
                ' CompactFile uses for the main database.
                InsertDBPassword(strValue, CStr(GetConSet(3)))
            Else
                MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            'Backup Security Database
            strpathforbackup = CStr(GetConSet(11))
            If File.Exists(strpathforbackup) Then
                strValue = CStr(GetConSet(6) & "\" & Format(Now, "dd") & "-" & Format(Now, "MM") & "-" & Format(Now, "yyyy") & " " & Format(Now, "HH") & "-" & Format(Now, "mm") & "-" & Format(Now, "ss") & " Security Storage.mdb")

                File.Copy(strpathforbackup, strValue, True)
                InsertDBPassword(strValue, CStr(GetConSet(2)))
            Else
                MessageBox.Show("Database Does Not Exist", "Video Junky: Compact And Repair", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch exError As Exception
            AppErrors(exError.Message, exError.Source.ToString, "Backing-Up Databases", Me.Name.ToString)
        End Try
    End Sub
#End Region
#Region "Compact"
    ''' <summary>
    ''' DAO writes the compacted copy to a fixed temporary file in the startup folder. That copy
    ''' then replaces the original, and the temporary file is deleted. An exception from any step
    ''' passes to the caller's Catch, and the original file is left in place if the copy back never
    ''' runs.
    ''' </summary>
    Private Sub CompactFile(ByVal DatabasePath As String, ByVal Password As String)
        Dim DBEngine As New DAO.DBEngine

        'Compact/Repair the Database
        DBEngine.CompactDatabase(DatabasePath, Application.StartupPath & "\temp000001.mdb", , , ";pwd=" & Password)

        'Overwrite Old Database
        File.Copy(Application.StartupPath & "\temp000001.mdb", DatabasePath, True)
        'Delete TEMP Database
        File.Delete(Application.StartupPath & "\temp000001.mdb")
    End Sub
#End Region
#Region "Cancel"
    ''' <summary>
    ''' Before and after the job this same button closes the form; only its caption changes.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
#End Region
End Class
