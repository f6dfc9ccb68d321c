' Lets the user point the program at a shared folder and check that it holds the expected database
' files and a Backups folder. On load the form applies the XP styling and the configured colour
' scheme, then fills the folder box from setting slot 1. Save checks the folder in a fixed order
' and writes slot 1. Depending on the two checkboxes, it also writes the database file paths
' (slots 10 and 11) and the backup folder (slot 6). It then locks the settings group and asks for
' a restart.
Option Explicit On
Public Class frmOptions_NetworkSetup

    Private Sub frmOptions_NetworkSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        LoadSettigns()
    End Sub

    Private Sub frmOptions_NetworkSetup_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


#Region "Custom Procedures"

    ''' <summary>
    ''' Reads a new config document from the startup folder on each call and changes nothing unless
    ''' EnableColourScheme holds "TRUE". Being Friend, it can be called again from elsewhere in the
    ''' assembly to reapply the scheme.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim objConfig As New clsConfigSettingClass
            objConfig.DocumentName = Application.StartupPath + "\Video_Junky.config"
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then
                'The toolbar settings

                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then

                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True

                    ' FromHtml takes values such as "#RRGGBB" or a colour name. A malformed value
                    ' throws, and the Catch then skips every later step of the scheme.
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                Dim ctl As Control

                'The form and controls
                For Each ctl In Me.BlendPanel1.Controls

                    ' Only the direct children of BlendPanel1 get the font colour; controls nested
                    ' inside those children keep their own colour.
                    ctl.ForeColor = ColorTranslator.FromHtml(objConfig.MyGet("FontColour"))
                Next
                'The gradient backgound
                'The form
                Dim Direction As String
                Direction = objConfig.MyGet("BlendDir")
                ' A BlendDir value that matches none of the four names leaves the panel's current
                ' blend in place.
                If Direction = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf Direction = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf Direction = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                ElseIf Direction = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                End If


                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any failure is reported through AppErrors rather than thrown, so the form still opens with
    ''' an empty folder box.
    ''' </summary>
    Private Sub LoadSettigns()
        Try
            tbxVJFolder.Text = GetConSet(1)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Loading Settings", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each check shows a message and exits before anything is written. A folder that fails any
    ''' check therefore leaves every stored setting unchanged. Exit Sub inside the Try still runs
    ''' the Finally, so the cursor is always restored.
    ''' </summary>
    Private Sub Save()

        WaitCursor()
        Try
            If tbxVJFolder.Text = "" Then
                MessageBox.Show("Please enter/select the path of the Video Junky folder.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IO.Directory.Exists(tbxVJFolder.Text) Then
                MessageBox.Show("The directory path you have entered does not exist. Please enter/select a valid directory.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The files are looked for under the Database subfolder. For a chosen folder X, the
            ' check needs X\Database\VideoJunky_Database.mdb.
            If Not IO.File.Exists(tbxVJFolder.Text & "\Database\VideoJunky_Database.mdb") Then
                MessageBox.Show("The folder selected does not contain the Video Junky database", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IO.File.Exists(tbxVJFolder.Text & "\Database\VideoJunky_Security.mdb") Then
                MessageBox.Show("The folder selected does not contain the Video Junky Security database", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IO.Directory.Exists(tbxVJFolder.Text & "\Backups") Then
                MessageBox.Show("The folder selected a the backup folder. Please copy/create this folder.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'If no errors have been thrown, save the reference

            SetConSet(1, tbxVJFolder.Text)

            'save the database paths
            If chbChangeDBDir.Checked Then
                ' Only when the box is ticked do slots 10 and 11 get the full file paths built
                ' from the folder. Otherwise they keep their earlier values even though slot 1
                ' changed.
                SetConSet(10, tbxVJFolder.Text & "\Database\VideoJunky_Database.mdb")
                SetConSet(11, tbxVJFolder.Text & "\Database\VideoJunky_Security.mdb")
            End If

            'save the backup path
            If chbChangeDefBackupDir.Checked Then
                ' Slot 6 receives the Backups subfolder that the earlier check confirmed exists.
                SetConSet(6, tbxVJFolder.Text & "\Backups")
            End If

            ' Disabling the group blocks further edits in this session, since the message says the
            ' new paths apply properly only after a restart.
            grpSettings.Enabled = False
            MessageBox.Show("Video Junky needs to be restared for these settings to work properly.", "Video Junky Network Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Applying Settings", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub


#End Region

#Region "Interface Events"

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler takes no parameters, which Handles allows through relaxed delegate binding.
    ''' Cancelling the dialog leaves the text box unchanged.
    ''' </summary>
    Private Sub cmdSelectFolder_Click() Handles cmdSelectFolder.Click
        WaitCursor()


        Try
            Dim response As DialogResult
            response = Folderbrowser.ShowDialog()
            If response = DialogResult.OK Then
                tbxVJFolder.Text = Folderbrowser.SelectedPath
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Selecting the Video Junky folder", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try

    End Sub

    Private Sub cmdApplySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplySettings.Click
        ' All validation and writing happen in Save, so this button adds no checks of its own.
        Save()
    End Sub

#End Region

End Class
