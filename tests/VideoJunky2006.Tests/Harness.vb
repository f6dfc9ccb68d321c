Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program as Sub Main does (splash, then the main window behind the licence check) on one
''' UI thread, runs each test's steps on that thread, and answers the modal dialogs the steps open:
''' message boxes and error dialogs are recorded in Dialogs and closed, other modal forms are handed
''' to OnDialog.
''' </summary>
Public Module Harness
    Private Host As Form
    Public UIThread As Thread ' ends when the program exits; Start then starts the program again
    Private Program As ApplicationContext
    Public Dialogs As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public OnDialog As Func(Of Form, Boolean)

    Public Sub Start()
        If UIThread IsNot Nothing AndAlso UIThread.IsAlive Then Return
        SubMain.AppExiting = False ' as in a new process
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 Host = New Form
                                 Host.Handle.ToInt32()
                                 Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                 AddHandler timer.Tick, AddressOf AnswerDialogs
                                 timer.Start()
                                 Program = New ApplicationContext
                                 ready.Set()
                                 Application.Run(Program)
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        UIThread = ui
        ready.WaitOne()
        Run(Sub()
                Dim splash As New frmSplash
                splash.Show()
                splash.Close()
                SubMain.MainForm = New frmMain
                SubMain.MainPage = New frmMainPage
                SubMain.MainPage.MdiParent = SubMain.MainForm
                Program.MainForm = SubMain.MainForm ' the loop ends with the main window, as Application.Run(MainForm)
                SubMain.MainForm.Show()
            End Sub)
    End Sub

    ''' <summary>Closes the windows without the shutdown dialog and ends the UI thread, so the test run can end.</summary>
    Public Sub [Stop]()
        If UIThread Is Nothing OrElse Not UIThread.IsAlive Then Return
        Host.Invoke(New MethodInvoker(Sub()
                                          For Each window As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                                              window.Dispose()
                                          Next
                                          Application.ExitThread()
                                      End Sub))
    End Sub

    ''' <summary>Runs a step on the UI thread and passes on what it throws.</summary>
    Public Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              steps()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message & " (dialogs: " & String.Join(" | ", Dialogs) & ")", failure)
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If Not dialog.Modal OrElse Not dialog.Visible Then Continue For
            If OnDialog IsNot Nothing AndAlso OnDialog(dialog) Then Continue For
            If dialog.GetType.Name = "MessageBoxForm" Then
                Dialogs.Add(CStr(dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                dialog.DialogResult = Answer
            ElseIf TypeOf dialog Is frmApplicationError Then
                Dim errorForm As frmApplicationError = dialog
                Dialogs.Add("Error: " & errorForm.tbxOperation.Text & ": " & errorForm.tbxErrDetailDesc.Text)
                errorForm.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs SQL with ? parameters on one of the program's connections; returns the first value.</summary>
    Public Function Sql(ByVal connection As Common.DbConnection, ByVal text As String, ByVal ParamArray values() As Object) As Object
        Dim result As Object = Nothing
        Run(Sub()
                Dim command As Common.DbCommand = connection.CreateCommand()
                command.CommandText = text
                For Each value As Object In values
                    Dim parameter As Common.DbParameter = command.CreateParameter()
                    parameter.Value = value
                    command.Parameters.Add(parameter)
                Next
                result = command.ExecuteScalar()
            End Sub)
        Return result
    End Function

    ''' <summary>Runs SQL with ? parameters on the program's main connection; returns the first value.</summary>
    Public Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Return Sql(SubMain.VJDBConn, text, values)
    End Function

    ''' <summary>Runs SQL with ? parameters on the program's main connection; returns the first value as a number.</summary>
    Public Function Num(ByVal text As String, ByVal ParamArray values() As Object) As Decimal
        Return CDec(Sql(text, values))
    End Function

    ''' <summary>Answers the next file dialog with a path: types it into the file name box and clicks Open.</summary>
    Public Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal path As String)
        OnDialog = Function(f)
                       If f.GetType.Name <> "DialogForm" Then Return False
                       PickFile(dialog, path)
                       Return True
                   End Function
    End Sub

    ''' <summary>A form's control, component or field, by its name in the code.</summary>
    Public Function Part(ByVal owner As Object, ByVal name As String) As Object
        Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim prop As PropertyInfo = owner.GetType.GetProperty(name, Flags)
        If prop IsNot Nothing Then Return prop.GetValue(owner, Nothing)
        Return owner.GetType.GetField(name, Flags).GetValue(owner)
    End Function

    ''' <summary>Clicks (or double-clicks ...) a form's button, image button, list or menu item, as the user would.</summary>
    Public Sub Click(ByVal owner As Object, ByVal name As String, Optional ByVal action As String = "Click")
        Dim target As Object = Part(owner, name)
        Dim shownBy As FieldInfo = target.GetType.GetField("Part", BindingFlags.NonPublic Or BindingFlags.Instance)
        If shownBy IsNot Nothing Then target = shownBy.GetValue(target) ' a command bar item shows through a ToolStripItem
        Dim perform As MethodInfo = target.GetType.GetMethod("PerformClick", Type.EmptyTypes)
        If perform IsNot Nothing AndAlso action = "Click" Then
            perform.Invoke(target, Nothing)
        Else
            target.GetType.GetMethod("On" & action, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>The open form of a type, if any.</summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault
    End Function
End Module

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

''' <summary>The one program instance that all tests share; stopped after the last test.</summary>
Public Class ProgramFixture
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
    End Sub
End Class

''' <summary>The log-in steps a user takes from the start page behind the licence check.</summary>
Public Module Steps
    Public Const SeededUser As String = "VJ User"
    Public Const SeededPassword As String = "vjuser"

    ''' <summary>Opens the start page, clicks Login, picks the user and types the password; returns the log-in window.</summary>
    Public Function LogIn(ByVal user As String, ByVal password As String) As frmSecurity_SelectUser
        Harness.Start()
        Dim window As frmSecurity_SelectUser = Nothing
        Harness.Run(Sub()
                        If SubMain.VJDBConn.State = ConnectionState.Open Then ' as at a new start: the start page opens them
                            SubMain.CloseConnections()
                            SubMain.OpenConfigDBConnection()
                        End If
                        Dim page As New frmOpenPage
                        page.MdiParent = SubMain.MainForm
                        page.Show()
                        Harness.Click(page, "cmdLogin")
                        window = SubMain.SwitchUser
                        For Each item As ListViewItem In window.lstviewUsers.Items
                            item.Selected = (item.SubItems(1).Text = user)
                        Next
                        Harness.Click(window, "lstviewUsers", "DoubleClick")
                        window.tbxPassWord.Text = password
                        Harness.Click(window, "cmdLogin")
                    End Sub)
        Return window
    End Function
End Module
