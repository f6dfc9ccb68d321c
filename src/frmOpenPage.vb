''' <summary>
''' Opening menu form: a timer slides the exit, help, configure-store and login buttons down into
''' place one at a time, and then has the agent character greet the user. Login opens the
''' connections, shows a user-selection form as a child of MainForm and closes this menu.
''' Configure-store shows the options dialog modally.
''' </summary>
Public Class frmOpenPage

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private myIrregular As New clsIrregular
    Protected intCurrentGradientShift As Integer = 10
    Protected intGradiantStep As Integer = 5
    Dim Counter As Int16

    Private FrmCount As Integer


    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Counter = 1
        FrmCount = 1
    End Sub

    Private Sub CheckDefaultFolders()
        Dim mydirectory As String = GetConSet(1)
    End Sub

    Private Sub cmdLogin_Click() Handles cmdLogin.Click
        WaitCursor()
        Try
            OpenConnections()
            SwitchUser = New frmSecurity_SelectUser
            SwitchUser.MdiParent = MainForm
            SwitchUser.Show()
            ' Closing the form does not end this handler, so the agent still moves and speaks
            ' afterwards.
            Me.Close()

            With agentCharacter
                .StopAll()
                .MoveTo(800, 20)
                .Speak("Please login")
                .Play("listen")
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Logging in", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdHelp_Click() Handles cmdHelp.Click
        WaitCursor()
        Try
            ' The help file is opened through Process.Start from the startup folder, so whatever
            ' program is associated with .chm files displays it.
            Process.Start(Application.StartupPath & "\Video Junky Help.chm")
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Running Help", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdExit_Click() Handles cmdExit.Click
        WaitCursor()
        ExitApp()
    End Sub

    Private Sub cmdConfigureStore_Click() Handles cmdConfigureStore.Click
        WaitCursor()
        Try
            Dim MyOptionsForm As New frmOptions
            MyOptionsForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after the dialog returns.
            MyOptionsForm.Dispose()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Opening Options", Me.Name.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' On each tick, only the first button still above its target moves, because Exit Sub returns
    ''' right after it; for example, a Top of 228 takes two ticks (234, then 240) to reach 240.
    ''' </summary>
    Private Sub tmrAnim_Button4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAnim_Button4.Tick
        If cmdExit.Top < 240 Then
            cmdExit.Visible = True
            cmdExit.Top = cmdExit.Top + 6
            Exit Sub
        End If
        If cmdHelp.Top < 224 Then
            cmdHelp.Visible = True
            cmdHelp.Top = cmdHelp.Top + 6
            Exit Sub
        End If
        If cmdConfigureStore.Top < 160 Then
            cmdConfigureStore.Visible = True
            cmdConfigureStore.Top = cmdConfigureStore.Top + 6
            Exit Sub
        End If
        If cmdLogin.Top < 48 Then
            cmdLogin.Visible = True
            cmdLogin.Top = cmdLogin.Top + 6
            Exit Sub
        End If
        ' Once every button is in place, the timer is turned off so that the greeting plays only
        ' once.
        tmrAnim_Button4.Enabled = False

        With agentCharacter
            .MoveTo(800, 400)
            .Speak("Hello, welcome to video junky")
            ' The agent is placed relative to the form's current screen position.
            .MoveTo(CShort(Me.Location.X + 240), CShort(Me.Location.Y + 250))
            .Speak("Please select an option")
            .Play("lookright")
        End With


    End Sub

End Class
