' Shows the details of an application error, tints its panel from a colour scheme in the config
' file, and can save a plain-text report of the error to disk. Loading the form applies the colour
' scheme once. Before the form is shown, the caller fills the text boxes and FormName. The save
' button creates a timestamped file and fills it with the text from ErrorReport. That text comes
' from whatever the text boxes hold at that moment, plus FormName, CurrUser, USName and details
' read from the machine.
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Net

Public Class frmApplicationError
    Inherits System.Windows.Forms.Form

    'Variables to hold data from the MainForm
    Friend FormName As String
    Friend ErrorDateTime As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmApplicationError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the form is first painted, so the colours are in place when it appears.
        SetColourScheme()

    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config from the executable's folder on every call. Nothing changes unless
    ''' EnableColourScheme equals "TRUE". A bad colour string makes FromHtml throw, and that
    ''' exception goes to AppErrors under the operation "Setting Colour Scheme".
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            'Perform the Actual Blending of Colours
            Dim objclsConfigSettingClass As New clsConfigSettingClass
            objclsConfigSettingClass.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If objclsConfigSettingClass.MyGet("EnableColourScheme") = "TRUE" Then
                ' Only direct children of BlendPanel1 get the font colour; controls nested deeper
                ' keep their own.
                For Each ctl As Control In BlendPanel1.Controls
                    ctl.ForeColor = System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("FontColour"))
                Next

                Dim BlendDir As String = objclsConfigSettingClass.MyGet("BlendDir")

                ' A BlendDir outside these four values leaves the panel's current Blend untouched,
                ' though the font colour above has already been applied.
                If BlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objclsConfigSettingClass.MyGet("EndColour")))
                End If
                ' Repaints at once so the new gradient and font colours show without waiting for
                ' another paint.
                Me.Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report from the current text box contents, so anything the user typed into the
    ''' comment box is included. Dashed lines separate the error, security and system sections.
    ''' </summary>
    Private Function ErrorReport() As String
        Dim objText As Text.StringBuilder = New Text.StringBuilder

        With objText
            .Append("Video Junky Error Report")
            .Append(ControlChars.NewLine)

            .Append("-------------------------------------------------------")
            .Append(ControlChars.NewLine)

            'Output the error details to the log file
            .Append("Operation: " & tbxOperation.Text)
            .Append(ControlChars.NewLine)
            .Append("Date/Time: " & tbxErrDate.Text)
            .Append(ControlChars.NewLine)

            .Append("Source: " & tbxErrDesc.Text)
            .Append(ControlChars.NewLine)
            .Append("Error Description: " & tbxErrDetailDesc.Text & " (" & FormName & ")")
            .Append(ControlChars.NewLine)
            .Append("Comment: " & tbxComment.Text)
            .Append(ControlChars.NewLine)

            .Append("-------------------------------------------------------")
            .Append(ControlChars.NewLine)

            'Security Information
            .Append("Security Information")
            .Append(ControlChars.NewLine)
            .Append("Current User: " & CurrUser & " (" & USName & ")")
            .Append(ControlChars.NewLine)

            .Append("-------------------------------------------------------")
            .Append(ControlChars.NewLine)

            'System Information
            .Append("System Information")
            .Append(ControlChars.NewLine)
            .Append("Computer Name: " & System.Windows.Forms.SystemInformation.ComputerName)
            .Append(ControlChars.NewLine)
            'Returns the operating system version as a String, and the operating system platform identifier. 
            .Append("Operating System Version: " & System.Environment.OSVersion.ToString)
            .Append(ControlChars.NewLine)
            ' CStr on the PlatformID enum gives its number rather than its name, for example "2"
            ' for Win32NT.
            .Append("Operating System Platform: " & CStr(System.Environment.OSVersion.Platform))
            .Append(ControlChars.NewLine)
            'Returns a Boolean value that indicates whether the computer is on a network. 
            .Append("On Network: " & System.Windows.Forms.SystemInformation.Network)
            .Append(ControlChars.NewLine)


            .Append("IP List:")
            .Append(ControlChars.NewLine)
            ' Resolves the local host name and writes each address on its own line, followed by a
            ' blank line. A lookup failure throws out of this function to the caller.
            Dim hostName As String = Dns.GetHostName()
            Dim myHostInfo As IPHostEntry = Dns.GetHostByName(hostName)
            Dim ip As IPAddress
            For Each ip In myHostInfo.AddressList
                .Append(ip.ToString)
                .Append(ControlChars.NewLine)
            Next
            .Append(ControlChars.NewLine)

            .Append("NT Username: " & System.Windows.Forms.SystemInformation.UserName)
        End With
        Return objText.ToString
    End Function

    Private Sub cmdSaveToFile_Click() Handles cmdSaveToFile.Click
        Try
            ' The name follows dd-MMMM-yyyy HH-mm-ss.txt, with hyphens because Windows file names
            ' cannot hold colons. The clock is read once, so every part comes from the same
            ' moment. A second save in the same second overwrites the earlier
            ' file, and a missing Error Logs folder ends in the message box below.
            Dim dtNow As DateTime = Now
            ' The folder path is the value of GetConSet("1") followed by "\Error Logs\". The file
            ' is created before ErrorReport runs, so if building the report fails, a file with no
            ' content is left behind.
            Using oFs As FileStream = File.Create(GetConSet("1") & "\Error Logs\" & Format(dtNow, "dd") & "-" & Format(dtNow, "MMMM") & "-" & Format(dtNow, "yyyy") & " " & Format(dtNow, "HH") & "-" & Format(dtNow, "mm") & "-" & Format(dtNow, "ss") & ".txt")
                Using oSw As New StreamWriter(oFs)

                    oSw.WriteLine(ErrorReport())

                    ' Close flushes the writer and also closes oFs, so the disposals at End Using
                    ' have nothing left to do.
                    oSw.Flush()
                    oSw.Close()
                End Using
            End Using

            ' Reached only after the file has been written and both streams closed without an
            ' exception.
            MessageBox.Show("Error Log Saved Successfully!", "Save Error Logs", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Any failure here, such as a missing folder, denied access or a DNS error, is shown
            ' directly to the user rather than passed to AppErrors.
            MessageBox.Show(ex.Message, "Saving Errors", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
