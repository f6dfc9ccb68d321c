' Shows an exit confirmation form whose look comes from one of five images picked at random, and
' can back up two database files before the application closes. The Load handler scans the chosen
' image with myIrregular, then sizes the form and applies the scanned bitmap and region to it.
' cmdExit_Click reads the BackupOnExit setting, asks the user, and may call BackupDBNow. That
' method copies each database file it finds to a timestamped name in the folder given by
' GetConSet(6). Both exit paths call MerlinExit and CloseConnections, then set the shared
' AppExiting flag before closing; Cancel only closes the form.
Option Explicit On 
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmshutdown

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim myIrregular As New clsIrregular

    Private Sub frmshutdown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.WaitCursor()
        Me.TopMost = False
        Try
            Dim intIrregNo As Short
            ' Seeds Rnd from the system timer, so different runs can show different images.
            Call Randomize()
            ' Rnd is in [0, 1), so 5 * Rnd + 1 is in [1, 6) and Int gives 1 to 5. For example, 0
            ' gives 1 and 0.99 gives 5.95, which truncates to 5.
            intIrregNo = CShort(Int((5 * Rnd()) + 1)) 'THE NUMBER OF FORMS AVAILALBE
            StyleXP(Me)

            With myIrregular
                Select Case intIrregNo
                    Case 1 : Call .ScanBitmap(Application.StartupPath & "\1055\ShutDown Form1.png")
                    Case 2 : Call .ScanBitmap(Application.StartupPath & "\1055\ShutDown Form2.png")
                    Case 3 : Call .ScanBitmap(Application.StartupPath & "\1055\ShutDown Form3.png")
                    Case 4 : Call .ScanBitmap(Application.StartupPath & "\1055\ShutDown Form4.png")
                    Case 5 : Call .ScanBitmap(Application.StartupPath & "\1055\ShutDown Form5.png")
                End Select
                ' The image must be scanned before these three calls. The form is sized to the
                ' scan before the bitmap and region are applied.
                Call .SetFormToScannedBitmapSize(Me)
                Call .ApplyScannedBitmap(Me.BackgroundImage)
                Call .ApplyScannedBitmapRegion(Me.Region)
            End With

            If MainForm.Visible Then MainForm.Refresh()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Shutting Down Application", Me.Name.ToString)
        End Try
    End Sub
    Public Sub BackupDBNow()
        SubMain.WaitCursor()
        Try
            Dim dbCurrentDB As String
            Dim strBackedUpDBName As String
            Dim strDBApath As String

            dbCurrentDB = GetConSet(10)
            strDBApath = GetConSet(6)

            If File.Exists(CStr(dbCurrentDB)) Then

                ' The name has the form "dd-MM-yyyy HH-mm-ss Main Storage.mdb", precise to the
                ' second. Because the overwrite flag is True, two backups made in the same second
                ' replace each other.
                strBackedUpDBName = (Format(Now(), "dd") & "-" & Format(Now(), "MM") & "-" & Format(Now(), "yyyy") & " " & Format(Now(), "HH") & "-" & Format(Now(), "mm") & "-" & Format(Now(), "ss") & " " & "Main Storage.mdb")
                File.Copy(CStr(dbCurrentDB), strDBApath & "\" & strBackedUpDBName, True)

                ' Only the bare file name is passed here, not the backup folder path.
                Call InsertDBPassword(strBackedUpDBName, CStr(GetConSet(3)))

            Else
                MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' This runs even when the first file was missing, so each missing file shows its own
            ' message.
            Dim strDBSCurentFile As String = CStr(GetConSet(11))
            If File.Exists(strDBSCurentFile) Then

                strBackedUpDBName = (Format(Now(), "dd") & "-" & Format(Now(), "MM") & "-" & Format(Now(), "yyyy") & " " & Format(Now(), "HH") & "-" & Format(Now(), "mm") & "-" & Format(Now(), "ss") & " " & "Security Storage.mdb")
                File.Copy(strDBSCurentFile, strDBApath & "\" & strBackedUpDBName, True)

                Call InsertDBPassword(strBackedUpDBName, CStr(GetConSet(2)))
            Else
                MessageBox.Show("The Database does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Backing-Up database on Exit", Me.Name.ToString)
        Finally
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdExit_Click() Handles cmdExit.Click
        SubMain.WaitCursor()
        Try
            Dim objConfigSetting As New clsConfigSettingClass
            objConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' With And, both sides are always evaluated. A BackupOnExit value that CBool cannot
            ' convert ends in the Catch block.
            If MainForm.mnuDB_BackupNow.Enabled = True And CBool(objConfigSetting.MyGet("BackupOnExit")) = True Then
                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Would you like to backup your database?", "Video Junky 2006", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If MainForm.Visible Then MainForm.Refresh()
                If myDialog = DialogResult.Yes Then
                    SubMain.WaitCursor()
                    ' The backup runs before CloseConnections.
                    BackupDBNow()
                    SubMain.MerlinExit()
                    SubMain.CloseConnections()
                    AppExiting = True
                    Me.Close()
                ElseIf myDialog = DialogResult.No Then
                    SubMain.WaitCursor()
                    SubMain.MerlinExit()
                    SubMain.CloseConnections()
                    AppExiting = True
                    Me.Close()
                ElseIf myDialog = DialogResult.Cancel Then
                    SubMain.WaitCursor()
                    Me.Close()
                End If
            Else
                SubMain.WaitCursor()
                SubMain.MerlinExit()
                SubMain.CloseConnections()
                AppExiting = True
                Me.Close()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Exiting Application", Me.Name.ToString)
        End Try
    End Sub

End Class
