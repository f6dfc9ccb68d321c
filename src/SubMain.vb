' Holds the application's startup path, its shared state and its helper routines. Main shows a
' splash form on the first thread. A second STA thread closes the splash after a delay and then
' runs the main MDI form, but only if the configuration connection is already open. The
' configuration database is the hub: OpenConfigDBConnection must succeed before GetConSet,
' OpenConnections, SetConSet and the password helpers work, since they all use ConfigDBConn. The
' agent, balloon, XML-config and colour helpers share the module-level fields, and every agent
' method after LoadMerlin uses the character that LoadMerlin sets.
Imports System
Imports System.Data.OleDb
Imports AgentObjects
Imports System.Configuration.ConfigurationSettings

#Region " TRUE COLOR image structure "
''' <summary>
''' Carries an image object with its width, height and resolution.
''' </summary>
Public Structure RawImage
    Public img As Object
    Public width As Long
    Public height As Long
    Public res As Long
End Structure
#End Region
''' <summary>
''' Pairs a numeric ID with a TTemplate so templates can be kept and looked up by ID.
''' </summary>
Public Structure TTemplates
    Public ID As Integer
    Public template As TTemplate
End Structure
Module SubMain

#Region "Globals for Application"

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the module attach to the tray icon's events with
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents TrayIcon As New NotifyIcon

    Public NewCustPhoto As String
    Public CustomerPhotosPath As String
    Public CurrUser As String
    ''' <summary>
    ''' Opened by OpenConnections from a path and password read from the configuration database, and
    ''' closed by CloseConnections.
    ''' </summary>
    Public SecurityDBConn As New OleDbConnection
    Public PS_Exit As Boolean
    Public AppExiting As Boolean
    Public Import_Customers As Boolean
    Public Import_Rentals As Boolean
    Public USName As String
    Public UserPSChange As String
    Public PSword As String

    Public Administrator As Boolean


    'Typical Rights for User (trickle down)
    Public Rights As Boolean
    ''' <summary>
    ''' Per-report permission flags, one for each report area.
    ''' </summary>
    Public RptCust As Boolean
    Public RptRevenue As Boolean
    Public RptTrans As Boolean
    Public RptReserve As Boolean
    Public RptRentals As Boolean

    'Configuration Database Connection 
    Public ConfigDBConn As New OleDbConnection

    'Video Junky PRIMARY Database Connection 
    Public VJDBConn As New OleDbConnection

    'FingerPrints Module Connection with TRUE DBMS access
    Public FPDBconn As New OleDbConnection

    'MAIN MDI FORM FOR APPLICATION
    Public MainForm As frmMain
    Public MainPage As frmMainPage

    'The main sub classes
    Public SwitchUser As frmSecurity_SelectUser
    Public Reserve_Add As frmReservations_Add
    Public Wishlist_Add As frmCustomers_Wishlist_Add
    Public NewRentalTrans As frmRental_Trans_NewRentout

    ''' <summary>
    ''' Set by LoadMerlin; the other agent routines dereference agentCharacter without a Nothing
    ''' check, so they need LoadMerlin to have run first.
    ''' </summary>
    Public agentController As Agent
    Public agentCharacter As IAgentCtlCharacter
    Private Splash As frmSplash
    Private threadSplash As System.Threading.Thread
    ''' <summary>
    ''' Replaced by a new control on every BallonError call; only the latest balloon is referenced
    ''' here.
    ''' </summary>
    Private BalloonHelp As NETXP.Controls.BalloonHelp

    Public Class SoundClass
        ''' <summary>
        ''' Win32 PlaySound from winmm; the flags say whether name is a file path or a resource and
        ''' whether the call waits for playback.
        ''' </summary>
        Declare Auto Function PlaySound Lib "winmm.dll" (ByVal name As String, ByVal hmod As Integer, ByVal flags As Integer) As Integer

        Public Const SND_SYNC As Integer = &H0
        Public Const SND_ASYNC As Integer = &H1
        Public Const SND_FILENAME As Integer = &H20000
        Public Const SND_RESOURCE As Integer = &H40004

        Public Sub PlaySoundFile(ByVal filename As String)
            ' SND_FILENAME treats the argument as a path and SND_ASYNC returns at once while
            ' playback continues; hmod is 0 because no resource module is used.
            PlaySound(filename, 0, SND_FILENAME Or SND_ASYNC)
        End Sub
    End Class
#End Region

#Region "Main Program - Application Entry Point"
    ''' <summary>
    ''' Main returns once the splash closes. The process stays alive because a new Thread
    ''' is a foreground thread by default.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()

        'Start the splash screen 
        Splash = New frmSplash
        With Splash
            .Show()
            .Refresh()
        End With

        'Wait for the timeout 
        threadSplash = New System.Threading.Thread(AddressOf hideSplash)
        ' STA is required because this thread creates and runs WinForms windows, the main form
        ' included, through StartApplication.
        threadSplash.SetApartmentState(System.Threading.ApartmentState.STA)
        threadSplash.Start()
        ' The splash message loop runs until hideSplash closes the form from the other thread.
        If Splash.IsHandleCreated Then Application.Run(Splash)
    End Sub
    Private Sub hideSplash()
        ' Fixed 3.5-second splash display before the main window is started.
        System.Threading.Thread.Sleep(3500)
        ' Close is marshalled through Invoke because the splash window belongs to the thread that
        ' created it in Main.
        If Splash.IsHandleCreated Then Splash.Invoke(New MethodInvoker(AddressOf Splash.Close))
        ' Runs on this background thread, so the main form gets its own message loop here and not
        ' on the thread that ran Main.
        StartApplication()
    End Sub

    Public Sub StartApplication()
        ' If the configuration connection is not open, no main form is created and the thread
        ' simply ends.
        If ConfigDBConn.State = ConnectionState.Open Then
            MainForm = New frmMain
            MainPage = New frmMainPage
            ' Making MainPage an MDI child of MainForm ties its lifetime and layout to the main
            ' window.
            MainPage.MdiParent = MainForm
            Application.Run(MainForm)
        End If
    End Sub
#End Region

#Region "Common Methods and Functions"


    '''Set Appropriate Cursor 
    Public Sub WaitCursor()
        Try
            ' Pair each call with RestoreCursor once the slow work is finished.
            Cursor.Current = Cursors.WaitCursor
        Catch myerror As Exception
            MessageBox.Show(myerror.Message, "Video Junky 2006 Error", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        End Try
    End Sub


    '''Restor the Current Cursor to default
    Public Sub RestoreCursor()
        Try
            Cursor.Current = Cursors.Default
        Catch myerror As Exception
            MessageBox.Show(myerror.Message, "Video Junky 2006 Error", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        End Try
    End Sub

    '''Exit Application 
    Public Sub ExitApp()
        Try
            Dim Form As New frmshutdown
            Form.ShowDialog()
            Form.Dispose()
            ' The main window's message loop runs the exit once the windows it was chosen from have
            ' closed: Application.Exit inside a dialog ends only that dialog's loop under Mono.
            If AppExiting Then MainForm.BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
        Catch
        End Try
    End Sub

    '''Quote A Value 
    Public Function strQuote(ByVal Value As String)
        ' Doubles each single quote so the value can go inside a SQL string literal; for example
        ' it's becomes it''s.
        Value = Replace(Value, "'", "''")
        strQuote = Value
    End Function

    ''' <summary>
    ''' Walks the whole control tree depth first and switches each control whose immediate base type
    ''' is ButtonBase to FlatStyle.System, so the OS draws it with visual styles.
    ''' </summary>
    Public Sub RecursivelyFormatForWinXP(ByVal control As Control)
        ' format all buttons with one level of children
        Dim i As Integer
        For i = 0 To control.Controls.Count - 1
            If control.Controls(i).GetType.BaseType Is GetType(ButtonBase) Then _
                DirectCast(control.Controls(i), ButtonBase).FlatStyle = FlatStyle.System
            ' Recursion stops on its own at leaf controls, because their Controls.Count is 0 and
            ' the loop body never runs.
            If control.Controls.Count > 0 Then RecursivelyFormatForWinXP(control.Controls(i))
        Next
    End Sub

    Public Sub StyleXP(ByRef Activeform As Form)
        ' format all buttons correctly for windows xp
        If (Environment.OSVersion.Version.Major > 5 Or _
            (Environment.OSVersion.Version.Major = 5 And Environment.OSVersion.Version.Minor > 0)) And _
            System.IO.File.Exists(Application.ExecutablePath & _
                          ".manifest") Then
            ' format all buttons with one level of children
            Dim i As Integer
            For i = 0 To Activeform.Controls.Count - 1
                If Activeform.Controls(i).GetType.BaseType Is GetType(ButtonBase) Then _
                    DirectCast(Activeform.Controls(i), ButtonBase).FlatStyle = FlatStyle.System
                RecursivelyFormatForWinXP(Activeform.Controls(i))
            Next
        End If
    End Sub

    '''Helper Function for handling Nulls
    Public Function NullHelper(ByVal obj As Object) As String
        ' DBNull becomes an empty string; a Nothing argument is not DBNull, so obj.ToString would
        ' throw.
        If IsDBNull(obj) Then
            Return String.Empty
        Else
            Return obj.ToString
        End If
    End Function

    '''Get Config Setting from Config DB 
    Public Function GetConSet(ByVal Key As String)
        Try
            Dim cmdGetConSet As OleDbCommand
            Dim commandText1 As String
            ' The single ? is an OleDb positional parameter filled from Key.
            commandText1 = "Select KeyValue From CONFIG_SETTINGS Where KeyID = ?"
            cmdGetConSet = New OleDbCommand(commandText1, ConfigDBConn)
            ' Key must convert to an integer: a call with "1" looks up KeyID 1, while non-numeric
            ' text throws, is reported through AppErrors, and leaves the result Nothing.
            cmdGetConSet.Parameters.AddWithValue("?", CInt(Key))
            GetConSet = cmdGetConSet.ExecuteScalar
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "GetConfigSetting", "Sub Main")
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of updated rows, so 0 means no row had that KeyID.
    ''' </summary>
    Public Function SetConSet(ByVal KeyValue As Integer, ByVal Value As String)
        Dim cmdSetConSet As OleDbCommand
        Dim RowsAffected As Short
        Dim commandText1 As String
        commandText1 = "UPDATE CONFIG_SETTINGS  SET KeyValue = ? WHERE (KeyID = ? )"
        cmdSetConSet = New OleDbCommand(commandText1, ConfigDBConn)
        ' OleDb binds ? parameters by the order they were added, so the value must be added before
        ' the key to match the SQL.
        cmdSetConSet.Parameters.AddWithValue("?", If(Value, String.Empty))
        cmdSetConSet.Parameters.AddWithValue("?", KeyValue)
        RowsAffected = cmdSetConSet.ExecuteNonQuery
        Return RowsAffected
    End Function

    '''Open Video Junky Config Database Connection 
    Public Sub OpenConfigDBConnection()
        Try
            Dim ConfigDBPath As String
            If IO.File.Exists(Application.StartupPath & "\ConfigSettings\Config.mdb") Then
                ConfigDBPath = Application.StartupPath & "\ConfigSettings\Config.mdb"
            Else
                MessageBox.Show("The configuration file was not found. Please re-Install video junky.", "Video Junky: File missing", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
            End If
            ' The Jet database password comes from the appSettings section of the application's
            ' .config file.
            Dim ConfigDBpwd As String = AppSettings("App.ConfigDB.Password")
            ConfigDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & ConfigDBPath & ";Jet OLEDB:Database Password=" & ConfigDBpwd & ";"
            ConfigDBConn.Open()
        Catch ex As System.Exception
            AppErrors(ex.Message, ex.Source.ToString, "Open Config Settings DB", "Sub Main")
        End Try
    End Sub

    '''Open Connections
    Public Sub OpenConnections()
        Try
            Dim FPPath As String
            ' Configuration keys 11 and 2 hold the security database path and password; keys 10
            ' and 3 hold the main database path and password.
            SecurityDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(11) & ";Jet OLEDB:Database Password=" & GetConSet(2) & ";"
            SecurityDBConn.Open()

            VJDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & ";Jet OLEDB:Database Password=" & GetConSet(3) & ";"
            VJDBConn.Open()
            FPPath = GetConSet("1")

            ' Key 1 is a base folder, and the fingerprint file is expected under its Database
            ' subfolder; it opens with the same password key (3) as the main database.
            FPDBconn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & FPPath & _
              "\Database\VideoJunky_Fingerprints.mdb;Jet OLEDB:Database Password=" & GetConSet(3) & ";"
            FPDBconn.Open()

        Catch ex As System.Exception
            AppErrors(ex.Message, ex.Source.ToString, "Openning Connections", "Sub Main")
        End Try
    End Sub

    '''Close Connections
    Public Sub CloseConnections()

        ' The connections close in order, so an exception from one skips the closes that follow
        ' it.
        Try
            ConfigDBConn.Close()
            SecurityDBConn.Close()
            VJDBConn.Close()
            FPDBconn.Close()
        Catch ex As System.Exception
            AppErrors(ex.Message, ex.Source.ToString, "Closing Connections", "Sub Main")
        End Try

    End Sub

    Public Sub ChangeDatabasePassword(ByVal Database As String, ByVal NewPassword As String, _
                                       ByVal OldPassword As String, ByVal ConfigDBKey As String)
        Dim DaoDBEngine As New DAO.DBEngine
        Dim dbOpen As DAO.Database

        Try
            ' DAO opens the file exclusively (True) and writable (False) with the old password,
            ' which changing a Jet database password requires.
            dbOpen = DaoDBEngine.OpenDatabase(Database, True, False, ";pwd=" & OldPassword)

            If Err.Number <> 0 Then
                Exit Sub
            End If

            dbOpen.NewPassword(OldPassword, NewPassword)
            ' ConfigDBKey is converted implicitly to the Integer key, so non-numeric text throws
            ' here and falls into the rollback below.
            If SetConSet(ConfigDBKey, NewPassword) > 0 Then
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "ChangeDBPassword", "Sub Main")
            ' If storing the new password fails after the file was changed, the file password is
            ' set back so the file and the configuration database still agree.
            If Not dbOpen Is Nothing Then dbOpen.NewPassword(NewPassword, OldPassword)
        Finally
            ' Finally releases the exclusive DAO handle on every path.
            If Not dbOpen Is Nothing Then dbOpen.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stores a file name and password pair that GetDBPassword later reads back by file name;
    ''' Nothing values are stored as empty strings.
    ''' </summary>
    Public Sub InsertDBPassword(ByVal Filename As String, ByVal Password As String)
        Dim cmdSaveDBInfo As OleDbCommand
        Dim RowsAffected As Short
        Dim commandText1 As String
        commandText1 = "INSERT INTO BACKUP_PASSWORDS ( DBFileName, DBPassword) VALUES (?,?)"
        cmdSaveDBInfo = New OleDbCommand(commandText1, ConfigDBConn)
        cmdSaveDBInfo.Parameters.AddWithValue("?", If(Filename, String.Empty))
        cmdSaveDBInfo.Parameters.AddWithValue("?", If(Password, String.Empty))
        RowsAffected = cmdSaveDBInfo.ExecuteNonQuery()
    End Sub

    '''Get Database Password form Configuration DB
    Public Function GetDBPassword(ByVal FileName As String) As String
        Try
            Dim cmdGetDBPwd As OleDbCommand
            Dim commandText1 As String
            commandText1 = "Select DBPassword From BACKUP_PASSWORDS Where DBFileName = ?"
            cmdGetDBPwd = New OleDbCommand(commandText1, ConfigDBConn)
            cmdGetDBPwd.Parameters.AddWithValue("?", If(FileName, String.Empty))
            ' ExecuteScalar gives the first column of the first matching row, or Nothing when no
            ' row matches.
            GetDBPassword = cmdGetDBPwd.ExecuteScalar
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "GetDBPassword", "Sub Main")
        End Try
    End Function


#End Region

#Region "MERLIN THE MICROSOFT AGENT"

    '''Global Agent

    ''' <summary>Load Merlin the Microsoft Agent</summary>
    Public Sub LoadMerlin()
        agentController = New Agent

        With agentController
            ' The control must be connected before Characters.Load can load the character file.
            .Connected = True
            .Characters.Load("Movieagent", "Movieagent.acs")
            agentCharacter = .Characters("Movieagent")
        End With
        ' Places the character at screen coordinates 800,400 before showing it.
        agentCharacter.MoveTo(800, 400)
        agentCharacter.Show()
    End Sub

    Public Sub MerlinProperties()
        agentController.PropertySheet.Visible = True
    End Sub

    ''' <summary>
    ''' Reports an error in a modal error form; any exception while doing so is swallowed, so
    ''' reporting never throws back into the catch blocks that call it.
    ''' </summary>
    Sub AppErrors(ByVal OuterException As String, Optional ByVal Source As String = "No detail for this error", Optional ByVal Operation As String = "Unknown", Optional ByVal FormName As String = "Unknown")

        Try
            Dim ErrorForm As New frmApplicationError
            With ErrorForm
                .tbxErrDate.Text = FormatDateTime(Now)
                .tbxErrDesc.Text = Source
                .tbxErrDetailDesc.Text = OuterException
                .tbxOperation.Text = Operation
                .FormName = FormName
                'format for database insertion
                .ErrorDateTime = FormatDateTime(Now)
                .ShowDialog()
            End With
        Catch myerror As Exception
        End Try

    End Sub

    ''' <summary>Haldles the Merlin Message Delivery</summary>
    Public Sub MerlinMsg(ByVal Message As String, Optional ByVal Title As String = "Video Junky", Optional ByVal MsgType As String = "Info")
        ' A visible character speaks the message; otherwise a message box is shown, its icon
        ' chosen by MsgType.
        If agentCharacter.Visible Then
            With agentCharacter
                .StopAll()
                .Show()
                .Speak(Message)
            End With
        Else
            ' Only the five listed MsgType values show a box; any other value, such as "Warn",
            ' shows nothing when the agent is hidden.
            Select Case MsgType
                Case "Info"
                    MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "Warning"
                    MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "Stop"
                    MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Case "Question"
                    MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Question)
                Case "Error"
                    MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
    End Sub

    Public Sub MerlinUpdated()
        If agentCharacter.Visible Then
            With agentCharacter
                .Show()
                .Play("write")
                .Speak("The Database has been updated!")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other agent routines, this speaks even when the character was hidden, because
    ''' Show is called unconditionally.
    ''' </summary>
    Public Sub MerlinExit()
        With agentCharacter
            .StopAll()
            .Show()
            .Speak("Thanks for using Video Junky, Goodbye")
            .Play("sleep")
        End With

        ' Blocks the calling thread for 5.5 seconds so the goodbye speech and animation can play
        ' before the caller continues.
        System.Threading.Thread.Sleep(5500)
    End Sub

    Public Sub MerlinExport()
        If agentCharacter.Visible Then
            With agentCharacter
                .Show()
                .Speak("The export completed Successfully")
            End With
        Else
            MessageBox.Show("The export completed Successfully", "Export Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Public Sub MerlinGen()
        With agentCharacter
            .Show()
            .Speak("Loading")
        End With
    End Sub

#End Region

#Region "NETXP Balloon Tips"
    ''' <summary>
    ''' Shows a non-dismissable balloon anchored to Control; it closes itself through the timeout
    ''' and not through clicks, keys or deactivation.
    ''' </summary>
    Public Sub BallonError(ByVal HeaderString As String, ByVal Message As String, ByRef Control As Object)

        ' Needs MainForm to exist, with at least one image in ImageList1.
        ' Made once: nothing frees the icon handle GetHicon returns.
        Static ico As Icon = Icon.FromHandle(CType(MainForm.ImageList1.Images.Item(0), Bitmap).GetHicon)

        BalloonHelp = New NETXP.Controls.BalloonHelp()
        With BalloonHelp
            .CloseOnMouseClick = False
            .CloseOnDeactivate = False
            .CloseOnKeyPress = False
            .ShowCloseButton = False
            .Icon = ico
            .Caption = HeaderString
            .Content = Message
            .ControlBox = True
            .EnableTimeout = True
            ' Timeout is in milliseconds, so the balloon stays about two seconds.
            .Timeout = 2000
            .ShowBalloon(Control)
        End With
    End Sub
#End Region

#Region "Configuration Utilities for Application Config XML file"

    ''' <summary>
    ''' Writes a key/value pair into the appSettings section of the executable's .config file,
    ''' updating an existing add entry or appending a new one; it returns "ERROR" only when
    ''' appSettings is missing and an empty string otherwise.
    ''' </summary>
    Public Function Save_Config_Parameter(ByVal MyKey As String, ByVal MyValue As String) As String
        Dim sReturn As String
        Dim xmlDoc As New Xml.XmlDocument
        Dim xmlNode As Xml.XmlNode
        Dim xmlNewNode As Xml.XmlNode
        Dim xmlNewAttr As Xml.XmlNode
        Dim xmlElementNode As Xml.XmlNode
        Dim xmlNamedNode As Xml.XmlNamedNodeMap

        sReturn = ""
        ' With no resolver, Load fetches no external DTDs or entities.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Application.ExecutablePath & ".config")

        ' Get the node that contains this configuration setting
        xmlNode = xmlDoc.DocumentElement.SelectSingleNode("/configuration/appSettings/add[@key=""" & _
                                                          MyKey & """]")
        ' A missing key creates a new add element with key and value attributes.
        If xmlNode Is Nothing Then
            ' Create a new node with the key and value attributes
            xmlNewNode = xmlDoc.CreateNode(Xml.XmlNodeType.Element, "add", "")
            xmlNewAttr = xmlDoc.CreateNode(Xml.XmlNodeType.Attribute, "key", "")
            xmlNewAttr.Value = MyKey
            xmlNewNode.Attributes.SetNamedItem(xmlNewAttr)
            xmlNewAttr = xmlDoc.CreateNode(Xml.XmlNodeType.Attribute, "value", "")
            xmlNewAttr.Value = MyValue
            xmlNewNode.Attributes.SetNamedItem(xmlNewAttr)
            ' Add this new node to the collection of nodes
            xmlElementNode = xmlDoc.DocumentElement.SelectSingleNode("/configuration/appSettings")
            If Not xmlElementNode Is Nothing Then
                xmlElementNode.AppendChild(xmlNewNode)
            Else
                ' On this path the document is still saved, unchanged, below.
                sReturn = "ERROR"
            End If
        Else
            ' Just change the value attribute of this node
            xmlNamedNode = xmlNode.Attributes
            ' An existing entry must carry a value attribute, since GetNamedItem returns Nothing
            ' otherwise and this line would throw; nothing here catches exceptions, so load and
            ' save failures also reach the caller.
            xmlNamedNode.GetNamedItem("value").Value = MyValue
        End If

        ' Save the document back to disk
        xmlDoc.Save(Application.ExecutablePath & ".config")

        ' Release reference and exit
        xmlDoc = Nothing

        Return sReturn
    End Function
#End Region

    ''' <summary>
    ''' ColorTranslator.ToHtml returns the name for known colours, for example Red, and #RRGGBB
    ''' otherwise, for example #FF8000 for RGB 255,128,0.
    ''' </summary>
    Public Function GetHexColor(ByVal colorObj As Color) As String
        Return ColorTranslator.ToHtml(colorObj)
    End Function

End Module
