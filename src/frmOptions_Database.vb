' Lets the user view, edit, test and save where the main and security databases live, their
' passwords and the backup folder and options. On load, the colour scheme and current settings are
' read from the config file beside the executable and from GetConSet, with GetConSet filling the
' text boxes. Save writes the same values back through SetConSet and MyPut using the same indices
' and keys, so the two methods must change together. The browse buttons only fill text boxes, and
' the test buttons open a Jet connection from whatever is currently typed, so nothing is saved
' until Save runs.
Imports System.Data.OleDb
Imports VbPowerPack
Imports System.ComponentModel

Partial Public Class frmOptions_Database

#Region "Subs In Alphabetical Order"

    ''' <summary>
    ''' Styling comes before LoadSettings so the panels and toolbar are coloured before the fields
    ''' are filled; each of the three calls reports its own errors.
    ''' </summary>
    Private Sub frmOptions_Database_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadSettings()
    End Sub

    Private Sub frmOptions_Database_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Nothing is changed unless EnableColourScheme reads exactly "TRUE". A BlendDir outside the
    ''' four handled names matches no Case, so the panels keep the blend they already had.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim frmConfigRead As New clsConfigSettingClass
            frmConfigRead.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If frmConfigRead.MyGet("EnableColourScheme") = "TRUE" Then
                If frmConfigRead.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts forms such as "#FF0000" (red) or a named
                    ' colour; a value it cannot parse throws and ends up in the Catch, which also
                    ' skips the remaining styling.
                    CommandBar1.BackColor = Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour; controls inside
                ' BlendPanel2, BlendPanel3 or nested containers keep theirs.
                For Each Cont As Control In BlendPanel1.Controls
                    Cont.ForeColor = Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("FontColour"))
                Next

                ' All three panels get the same style and the same start and end colours, so only
                ' the BlendStyle argument differs between the cases.
                Select Case frmConfigRead.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                        BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(frmConfigRead.MyGet("EndColour")))
                End Select
                ' Repaints the form so the new blends and colours show at once rather than on the
                ' next paint.
                Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each index used with GetConSet here must match the one Save passes to SetConSet for the same
    ''' text box, or saved values will come back in the wrong field.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            tbxMainDBFile.Text = GetConSet(10)
            tbxMainDBPassword.Text = GetConSet(3)
            tbxSecDBFile.Text = GetConSet(11)
            tbxSecDBPassword.Text = GetConSet(2)
            tbxBackupFolder.Text = GetConSet(6)

            With New clsConfigSettingClass
                .DocumentName = Application.StartupPath & "\Video_Junky.config"
                ' CStr(True) in Save writes "True", which CBool reads back here. A value that is
                ' not a Boolean string makes CBool throw, so any check boxes after it stay as they
                ' were while the text boxes above are already filled.
                chbBackupOnExit.Checked = CBool(.MyGet("BackupOnExit"))
                chbBackupOnCompact.Checked = CBool(.MyGet("BackupOnCompact"))
                chbSavePasswordWithBackup.Checked = CBool(.MyGet("SavePasswordWithBackup"))
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Loading Settings", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The outer Try exists only so RestoreCursor runs in Finally whatever happens; the inner Catch
    ''' reports the error.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Try
            Try
                ' Writes happen in order with no rollback, so a failure partway leaves the earlier
                ' values saved and the later ones unchanged.
                SetConSet(10, tbxMainDBFile.Text)
                SetConSet(3, tbxMainDBPassword.Text)
                SetConSet(11, tbxSecDBFile.Text)
                SetConSet(2, tbxSecDBPassword.Text)
                SetConSet(6, tbxBackupFolder.Text)

                ' A new config object is pointed at the same file LoadSettings reads, so the flags
                ' written here are the ones shown when the form next loads.
                With New clsConfigSettingClass
                    .DocumentName = Application.StartupPath & "\Video_Junky.config"
                    .MyPut("BackupOnExit", CStr(chbBackupOnExit.Checked))
                    .MyPut("BackupOnCompact", CStr(chbBackupOnCompact.Checked))
                    .MyPut("SavePasswordWithBackup", CStr(chbSavePasswordWithBackup.Checked))
                End With
            Catch ex As Exception
                AppErrors(ex.Message, ex.Source.ToString(), "Saving Colour Scheme", Me.Name.ToString)
            End Try
        Finally
            RestoreCursor()
        End Try
    End Sub

#End Region

#Region "All Control Subs In Alphabetical Order"

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()

    End Sub

    ''' <summary>
    ''' Cancelling the dialog returns inside the Try, and the Finally still restores the cursor.
    ''' </summary>
    Private Sub cmdMainDBFile_Click() Handles cmdMainDBFile.Click
        WaitCursor()
        Try
            OpenFileDialog1.Title = "Video Junky Database"
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return

            ' An empty file name leaves the text box holding its previous value.
            If OpenFileDialog1.FileName.ToString() = "" Then
            Else
                tbxMainDBFile.Text = OpenFileDialog1.FileName.ToString()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Browse for DB", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Works like the main database browse but fills the security database box; both share
    ''' OpenFileDialog1, so each sets its own Title first.
    ''' </summary>
    Private Sub cmdSecDBFile_Click() Handles cmdSecDBFile.Click
        WaitCursor()
        Try
            OpenFileDialog1.Title = "Video Junky Security Database"
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return

            If OpenFileDialog1.FileName.ToString() = "" Then
            Else
                tbxSecDBFile.Text = OpenFileDialog1.FileName.ToString()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Browse for Security DB", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Tests the text box contents as typed, not the saved settings, so a path and password can be
    ''' checked before Save is pressed.
    ''' </summary>
    Private Sub cmdTestMainDBConn_Click() Handles cmdTestMainDBConn.Click
        WaitCursor()
        Dim dbcConn As New OleDb.OleDbConnection
        Try
            ' For example, a file C:\db.mdb and password abc give
            ' "Provider=Microsoft.Jet.OLEDB.4.0;Data source=C:\db.mdb;Jet OLEDB:Database
            ' Password=abc;".
            dbcConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & tbxMainDBFile.Text & ";Jet OLEDB:Database Password=" & tbxMainDBPassword.Text & ";"
            dbcConn.Open()
            MessageBox.Show("Connection Successfull!", "Video Junky: Testing Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Test Main DB Connection", Me.Name.ToString)
        Finally
            ' Runs whether or not Open succeeded; calling Close on a connection that never opened
            ' does nothing, so the Finally needs no state check.
            dbcConn.Close()
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' Same test as the main database, built from the security database file and password boxes.
    ''' </summary>
    Private Sub cmdTestSecDBConn_Click() Handles cmdTestSecDBConn.Click
        WaitCursor()
        Dim dbcConn As New OleDb.OleDbConnection
        Try
            dbcConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & tbxSecDBFile.Text & ";Jet OLEDB:Database Password=" & tbxSecDBPassword.Text & ";"
            dbcConn.Open()
            MessageBox.Show("Connection Successfull!", "Video Junky: Testing Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Test Security DB Conection", Me.Name.ToString)
        Finally
            dbcConn.Close()
            RestoreCursor()
        End Try
    End Sub

    ''' <summary>
    ''' The selected path is read whatever button closed the dialog; an empty path leaves the backup
    ''' folder box as it was.
    ''' </summary>
    Private Sub cmdBackupDirectory_Click() Handles cmdBackupDirectory.Click
        WaitCursor()
        Try
            FolderBrowse.ShowDialog()

            If Me.FolderBrowse.SelectedPath.ToString() = "" Then
            Else
                tbxBackupFolder.Text = Me.FolderBrowse.SelectedPath
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString(), "Browse Backup Directory", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

#End Region

End Class
