' Lists the .txt files in the Error Logs folder under the path returned by GetConSet(1), and shows
' one file's text when its entry is double-clicked. On load the form is styled, coloured from
' Video_Junky.config beside the executable, and then filled. Colours are reapplied on every
' activation. A double-click rebuilds the full path from that same folder and the item's name, and
' LoadError reads the whole file into tbxErrorLog.
Imports System.IO


Public Class frmApplicationError_Viewer

    Private Sub frmApplicationError_Viewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadErrorList()
    End Sub

    Private Sub frmApplicationError_Viewer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Re-reads the config each time the form gains focus, so colour settings saved while it was
    ''' inactive take effect without reopening it.
    ''' </summary>
    Private Sub frmApplicationError_Viewer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        SetColourScheme()
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim ConfigSettings As clsConfigSettingClass
            ConfigSettings = New clsConfigSettingClass
            ConfigSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The comparison is exact and case-sensitive, so any value other than "TRUE", such as
            ' "True" or a missing key, leaves the current colours untouched.
            If ConfigSettings.MyGet("EnableColourScheme") = "TRUE" Then

                If ConfigSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml accepts values like "#336699" or a colour name. An unparsable value
                    ' throws, which skips every later step and lands in the Catch below.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                Dim ctl As Control
                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' keep their own ForeColor.
                For Each ctl In BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("FontColour"))
                Next

                ' Load Background blend form config file
                Select Case ConfigSettings.MyGet("BlendDir")
                    ' A BlendDir value matching none of these four cases leaves the panel's
                    ' existing blend in place.
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ConfigSettings.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    Private Sub LoadErrorList()
        Try
            ' Clearing first keeps intCount equal to each new item's index, so the ImageIndex
            ' assignment below hits the item just added.
            lstViewErrors.Items.Clear()
            Dim intCount As Integer = 0
            ' The filter holds no "(", so the trimming step below leaves it as "*.txt".
            Dim VJErrorsPath As String = "*.txt"

            ' If the filter includes a wildcard *(#1), then remove the *(#1))
            If (VJErrorsPath.IndexOf("(") >= 0) Then VJErrorsPath = VJErrorsPath.Substring(0, VJErrorsPath.IndexOf("("))

            Dim MyPath As New DirectoryInfo(GetConSet(1) & "\Error Logs")
            For Each fileOnDisk As System.IO.FileInfo In MyPath.GetFiles(VJErrorsPath)
                lstViewErrors.Items.Add(fileOnDisk.Name.ToString)
                lstViewErrors.Items(intCount).ImageIndex = 0
                intCount = intCount + 1
            Next

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Previous Backups", Me.Name.ToString)
        End Try
    End Sub

    Private Sub LoadError(ByVal Filename As String)
        Dim MyFileStream As StreamReader = Nothing
        Try
            ' Any failure to open or read is handled by this method's own message box, so it does
            ' not reach the caller's Catch.
            MyFileStream = File.OpenText(Filename)
            tbxErrorLog.Text = MyFileStream.ReadToEnd()

        Catch exp As Exception
            MsgBox("File could not be opened or read." & vbCrLf & _
                   "Please verify that the filename is correct, and that you have read permissions for the desired directory." & vbCrLf & _
                   vbCrLf & "Exception: " & exp.Message)
        Finally
            ' Runs in Finally so the file handle is released even when ReadToEnd fails.
            If MyFileStream IsNot Nothing Then MyFileStream.Close()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lstViewErrors_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewErrors.DoubleClick
        Call SubMain.WaitCursor()
        Try
            If lstViewErrors.SelectedItems.Count > 0 Then
                ' Only the first selected item is loaded. The path is built the same way as in
                ' LoadErrorList, so the listed name maps back to its file.
                LoadError(GetConSet(1) & "\Error Logs\" & lstViewErrors.SelectedItems.Item(0).Text)
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Error Report", Me.Name.ToString)
        Finally
            ' Placed in Finally so the wait cursor is restored even if loading throws.
            Call SubMain.RestoreCursor()
        End Try
    End Sub
End Class
