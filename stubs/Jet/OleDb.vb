' Stand-in for System.Data.OleDb (Jet 4.0 provider; Mono throws NotImplementedException), members as
' the program calls them. A .mdb file is an SQLite database (Mono.Data.Sqlite) keeping its Jet password
' in MSysDbPassword(PWD); an "Excel 8.0" workbook is read with ExcelDataReader into an in-memory SQLite
' database, one TEXT table [Sheet$] per sheet named by its first row.
' Jet SQL is handed on with these rewrites (text in '...' aside): ";" dropped (one statement per
' command), @@IDENTITY -> last_insert_rowid(), [t.col] -> [t].[col], UPDATE t SET t.col -> SET col,
' TOP n -> LIMIT n, SELECT t.col -> t.col AS col (SQLite names it col:1 after a parenthesised join), Date()[-n] and Now() -> datetime(), Day/Month/Year -> strftime, DateValue,
' DateSerial, IsNull(x) -> (x IS NULL), Right -> substr, Sum -> a REAL sum (SQLite types a column by its
' first value, so a sum starting whole lost later fractions), and date text in quotes (Jet reads it by the
' locale) -> 'yyyy-MM-dd HH:mm:ss'. Left as they are: "?" parameters (bound by position), [names],
' True/False, IIf, LIKE with %.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        [Decimal] = 14
        [Integer] = 3
        DBDate = 133
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbException
        Inherits DbException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbConnection
        Inherits DbConnection
        Friend Db As SqliteConnection, Tran As OleDbTransaction
        Public Overrides Property ConnectionString As String = ""
        Public Sub New()
        End Sub
        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}, v As Object = Nothing
            Dim file As String = CStr(b("Data Source"))
            If Not b.TryGetValue("Extended Properties", v) OrElse Not CStr(v).StartsWith("Excel") Then
                b.TryGetValue("Jet OLEDB:Database Password", v)
                Db = OpenFile(file, If(v, "").ToString)
                Return
            End If
            Dim x As New SqliteConnection("Data Source=:memory:")
            x.Open()
            Using st As IO.Stream = IO.File.OpenRead(Existing(file)), r As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(st)
                Do
                    If Not r.Read() Then Continue Do
                    Dim n As Integer = r.FieldCount, cols(n - 1) As String, marks(n - 1) As String
                    For i As Integer = 0 To n - 1
                        cols(i) = "[" & If(r.GetValue(i), "F" & (i + 1)).ToString & "] TEXT"
                        marks(i) = "?"
                    Next
                    Exec(x, "CREATE TABLE [" & r.Name & "$] (" & String.Join(",", cols) & ")")
                    While r.Read()
                        Dim vals(n - 1) As Object
                        For i As Integer = 0 To n - 1
                            vals(i) = If(r.GetValue(i) Is Nothing, DBNull.Value, Convert.ToString(r.GetValue(i)))
                        Next
                        Exec(x, "INSERT INTO [" & r.Name & "$] VALUES (" & String.Join(",", marks) & ")", vals)
                    End While
                Loop While r.NextResult()
            End Using
            Db = x
        End Sub

        Friend Shared Function OpenFile(ByVal file As String, ByVal password As String) As SqliteConnection
            Dim c As New SqliteConnection("Data Source=" & Existing(file) & ";FailIfMissing=True")
            c.Open()
            If StoredPassword(c) <> password Then
                c.Dispose()
                Throw New OleDbException("Not a valid password.")
            End If
            Return c
        End Function

        Private Shared Function Existing(ByVal file As String) As String
            If Not IO.File.Exists(LocalPath(file)) Then Throw New OleDbException("Could not find file '" & file & "'.")
            Return LocalPath(file)
        End Function

        Friend Shared Function LocalPath(ByVal file As String) As String
            Return Regex.Replace(file, "^[A-Za-z]:", "").Replace("\", "/")
        End Function

        Friend Shared Function StoredPassword(ByVal c As SqliteConnection) As String
            Return If(TryCast(Exec(c, "SELECT PWD FROM MSysDbPassword"), String), "")
        End Function

        Friend Shared Function Exec(ByVal c As SqliteConnection, ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using cmd As New SqliteCommand(sql, c)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Overrides Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
            Tran = Nothing
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return BeginDbTransaction(IsolationLevel.ReadCommitted)
        End Function
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            If Tran IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            Tran = New OleDbTransaction(Me)
            Return Tran
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Overrides ReadOnly Property Database As String = ""
        Public Overrides ReadOnly Property DataSource As String = ""
        Public Overrides ReadOnly Property ServerVersion As String = "04.00.0000"
        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub
    End Class

    Public Class OleDbTransaction
        Inherits DbTransaction
        Private ReadOnly Conn As OleDbConnection, T As SqliteTransaction
        Friend Sub New(ByVal connection As OleDbConnection)
            Conn = connection
            T = connection.Db.BeginTransaction()
        End Sub
        Public Overrides Sub Commit()
            T.Commit()
            Conn.Tran = Nothing
        End Sub
        Public Overrides Sub Rollback()
            T.Rollback()
            Conn.Tran = Nothing
        End Sub
        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Conn
            End Get
        End Property
        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel = IsolationLevel.ReadCommitted
    End Class

    Public Class OleDbCommand
        Inherits DbCommand
        Private Conn As OleDbConnection
        Private ReadOnly Params As New OleDbParameterCollection
        Public Sub New()
        End Sub
        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub
        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Conn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Protected Overrides Property DbTransaction As DbTransaction
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Conn
            End Get
            Set(ByVal value As DbConnection)
                Conn = value
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return Params
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Params
            End Get
        End Property
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Sqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Using c As SqliteCommand = Sqlite()
                Return c.ExecuteScalar()
            End Using
        End Function
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return Sqlite().ExecuteReader(behavior)
        End Function

        Private Function Sqlite() As SqliteCommand
            If Conn.Tran IsNot Nothing AndAlso Transaction IsNot Conn.Tran Then Throw New InvalidOperationException("Execute requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
            Dim c As New SqliteCommand(JetSql.ToSqlite(CommandText), Conn.Db)
            For Each p As OleDbParameter In Params
                c.Parameters.Add(New SqliteParameter With {.Value = p.SqliteValue()})
            Next
            Return c
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter
        Public Property OleDbType As OleDbType
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Overrides Sub ResetDbType()
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub
        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        ' The value as Jet would store or compare it: date text read as a date, dates as text, DBDate
        ' without its time, Yes/No as 1/0.
        Friend Function SqliteValue() As Object
            Dim v As Object = Value, d As DateTime
            If v Is Nothing Then Throw New OleDbException("No value given for one or more required parameters.")
            If TypeOf v Is String AndAlso (OleDbType = OleDbType.Date OrElse OleDbType = OleDbType.DBDate OrElse JetSql.IsDateText(v)) Then
                If Not JetSql.ToDate(v, d) Then Throw New OleDbException("Data type mismatch in criteria expression.")
                v = d
            End If
            If TypeOf v Is DateTime Then Return JetSql.Text(If(OleDbType = OleDbType.DBDate, CDate(v).Date, v))
            If TypeOf v Is Boolean OrElse OleDbType = OleDbType.Boolean AndAlso Not IsDBNull(v) Then Return If(CBool(v), 1, 0)
            Return v
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection
        Private ReadOnly L As New List(Of OleDbParameter)
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            L.Add(value)
            Return value
        End Function
        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function
        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return L(index)
            End Get
        End Property
        Default Public Shadows ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return L(IndexOf(name))
            End Get
        End Property
        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            L.Add(value)
            Return L.Count - 1
        End Function
        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                L.Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            L.Clear()
        End Sub
        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return L.Contains(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(L, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides ReadOnly Property Count As Integer
            Get
                Return L.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return L
            End Get
        End Property
        Public Overrides Function GetEnumerator() As IEnumerator
            Return L.GetEnumerator()
        End Function
        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return L(index)
        End Function
        Protected Overrides Function GetParameter(ByVal name As String) As DbParameter
            Return L(IndexOf(name))
        End Function
        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return L.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function IndexOf(ByVal name As String) As Integer
            Return L.FindIndex(Function(p) String.Compare(p.ParameterName, name, True) = 0)
        End Function
        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            L.Insert(index, value)
        End Sub
        Public Overrides Sub Remove(ByVal value As Object)
            L.Remove(value)
        End Sub
        Public Overrides Sub RemoveAt(ByVal index As Integer)
            L.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(ByVal name As String)
            L.RemoveAt(IndexOf(name))
        End Sub
        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            L(index) = value
        End Sub
        Protected Overrides Sub SetParameter(ByVal name As String, ByVal value As DbParameter)
            L(IndexOf(name)) = value
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
        Public Sub New()
        End Sub
        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub
        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return MyBase.SelectCommand
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return MyBase.UpdateCommand
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return MyBase.DeleteCommand
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

    ' Jet SQL to SQLite SQL, and Jet's reading of date text.
    Friend NotInheritable Class JetSql
        Private Shared ReadOnly DateLike As New Regex("^(?=\d)(\d{1,4}[-/.]\d{1,2}[-/.]\d{2,4}|\d{1,2} [a-z]+ \d{4})? *(\d{1,2}:\d\d(:\d\d)? *([ap]m)?)?$", RegexOptions.IgnoreCase)
        Private Shared ReadOnly Funcs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"Day", "CAST(strftime('%d',{0}) AS INTEGER)"}, {"Month", "CAST(strftime('%m',{0}) AS INTEGER)"},
            {"Year", "CAST(strftime('%Y',{0}) AS INTEGER)"}, {"DateValue", "datetime({0},'start of day')"},
            {"DateSerial", "printf('%04d-%02d-%02d 00:00:00',{0},{1},{2})"}, {"IsNull", "({0} IS NULL)"},
            {"Right", "substr({0},-({1}))"}, {"Sum", "CAST(""sum""({0}) AS REAL)"}}
        Private Shared ReadOnly FuncCall As New Regex("\b(" & String.Join("|", Funcs.Keys) & ")\s*\(", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)

        Friend Shared Function IsDateText(ByVal s As String) As Boolean
            Return DateLike.IsMatch(s)
        End Function

        ' Parsed by the locale, or day first when that fails; a time alone falls on 30 Dec 1899.
        Friend Shared Function ToDate(ByVal s As String, ByRef d As DateTime) As Boolean
            If Not DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) AndAlso
               Not DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-GB"), DateTimeStyles.NoCurrentDateDefault, d) Then Return False
            If d.Date = DateTime.MinValue Then d = New DateTime(1899, 12, 30) + d.TimeOfDay
            Return True
        End Function

        Friend Shared Function Text(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        Friend Shared Function ToSqlite(ByVal sql As String) As String
            Dim lits As New List(Of String), d As DateTime
            Dim s As String = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m As Match)
                                                                       Dim t As String = m.Value.Substring(1, m.Length - 2)
                                                                       lits.Add(If(IsDateText(t) AndAlso ToDate(t, d), "'" & Text(d) & "'", m.Value))
                                                                       Return ChrW(1) & (lits.Count - 1) & ChrW(1)
                                                                   End Function)
            s = Regex.Replace(s.Replace(";", " "), "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\[(\w+)\.(\w+)\]", "[$1].[$2]")
            If Regex.IsMatch(s, "^\s*UPDATE\b", RegexOptions.IgnoreCase) Then s = Regex.Replace(s, "(\bSET\s+|,\s*)[\w\[\]]+\.(?=[\w\[\]]+\s*=)", "$1", RegexOptions.IgnoreCase)
            Dim top As Match = Regex.Match(s, "\bTOP\s+(\d+)\b", RegexOptions.IgnoreCase)
            If top.Success Then s = s.Remove(top.Index, top.Length) & " LIMIT " & top.Groups(1).Value
            Dim sel As Match = Regex.Match(s, "^\s*SELECT\b(.*?)\bFROM\b", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If sel.Success Then s = s.Substring(0, sel.Groups(1).Index) & Regex.Replace(sel.Groups(1).Value, "(?<=^|,)(\s*\w+\.(\w+))\s*(?=,|$)", "$1 AS $2 ") & s.Substring(sel.Groups(1).Index + sel.Groups(1).Length)
            s = Regex.Replace(s, "\bDate\(\)\s*([-+])\s*(\d+)", "datetime('now','localtime','start of day','$1$2 days')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bDate\(\)", "datetime('now','localtime','start of day')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bNow\(\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
            Dim f As Match = FuncCall.Match(s)
            While f.Success
                Dim args As New List(Of String), depth As Integer = 0, start As Integer = f.Index + f.Length, i As Integer = start
                Do
                    Select Case s(i)
                        Case "("c
                            depth += 1
                        Case ")"c
                            If depth = 0 Then Exit Do
                            depth -= 1
                        Case ","c
                            If depth = 0 Then
                                args.Add(s.Substring(start, i - start))
                                start = i + 1
                            End If
                    End Select
                    i += 1
                Loop
                args.Add(s.Substring(start, i - start))
                s = s.Substring(0, f.Index) & String.Format(Funcs(f.Groups(1).Value), args.ToArray()) & s.Substring(i + 1)
                f = FuncCall.Match(s)
            End While
            Return Regex.Replace(s, ChrW(1) & "(\d+)" & ChrW(1), Function(m As Match) lits(CInt(m.Groups(1).Value)))
        End Function
    End Class

End Namespace
