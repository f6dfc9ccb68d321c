' Stand-in for System.Data.OleDb (Jet 4.0 provider; Mono throws NotImplementedException), members as
' the program calls them. A .mdb file is an SQLite database (Mono.Data.Sqlite) keeping its Jet password
' in MSysDbPassword(PWD); an "Excel 8.0" workbook is read with ExcelDataReader into an in-memory SQLite
' database, one TEXT table [Sheet$] per sheet named by its first row.
' Jet SQL is handed on with these rewrites (text in '...' aside): ";" dropped (one statement per
' command), @@IDENTITY -> last_insert_rowid(), [t.col] -> [t].[col], UPDATE t SET t.col -> SET col,
' TOP n -> LIMIT n, SELECT t.col -> t.col AS col (SQLite names it col:1 after a parenthesised join), Date()[-n] and Now() -> datetime(), Day/Month/Year -> strftime, DateValue
' (a date: a select column of it is typed DATETIME by a leading "TYPES ...;"), DateSerial,
' IsNull(x) -> (x IS NULL), Right -> substr, Sum -> a REAL sum (SQLite types a column by its first
' value, so a sum starting whole lost later fractions), and text in quotes that goes to or is compared
' with a date column (col = 'text', INSERT ... (cols) VALUES (...)) -> 'yyyy-MM-dd HH:mm:ss' as Jet
' reads it by the locale, or to a number or currency column -> the number. Left as they are: [names],
' True/False, IIf, LIKE with %, "?" parameters: bound by position to the "?" marks, further parameters
' ignored, their text converted as quoted text is.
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
        Private Types As Dictionary(Of String, String)
        Public Overrides Property ConnectionString As String = ""
        Public Sub New()
        End Sub
        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            ' The Provider keyword is never read, so any string with a Data Source opens. The real
            ' connection throws when no provider is named.
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}, v As Object = Nothing
            Dim file As String = CStr(b("Data Source"))
            If Not b.TryGetValue("Extended Properties", v) OrElse Not CStr(v).StartsWith("Excel") Then
                b.TryGetValue("Jet OLEDB:Database Password", v)
                Db = OpenFile(file, If(v, "").ToString)
                Return
            End If
            ' A workbook is copied into memory when opened, so an INSERT or UPDATE on a sheet
            ' changes only that copy and is lost at Close. Jet's Excel driver writes such changes
            ' to the file.
            Dim x As New SqliteConnection("Data Source=:memory:")
            x.Open()
            Using st As IO.Stream = IO.File.OpenRead(Existing(file)), r As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(st)
                Do
                    If Not r.Read() Then Continue Do
                    Dim n As Integer = r.FieldCount, cols(n - 1) As String, marks(n - 1) As String
                    For i As Integer = 0 To n - 1
                        ' The first row always names the columns, whatever HDR says, and every
                        ' column is TEXT. Jet's Excel driver honours HDR=No and types the columns
                        ' by sampling the rows.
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
            ' A drive letter is dropped and backslashes become slashes, so C:\data\a.mdb opens
            ' /data/a.mdb. The real provider opens the Windows path as given.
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
            Types = Nothing
        End Sub

        ' The declared type of the file's column of that name (tables before views), "" if none.
        Friend Function ColumnType(ByVal name As String) As String
            ' Types are cached on first use until Close and looked up by column name alone. A name
            ' declared in two tables therefore takes the type found first, tables before views.
            ' Jet converts by the column actually referenced.
            If Types Is Nothing Then
                Types = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Using cmd As New SqliteCommand("SELECT p.name, upper(p.type) FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table', 'view') AND p.type <> '' ORDER BY m.type", Db), r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        If Not Types.ContainsKey(r.GetString(0)) Then Types(r.GetString(0)) = r.GetString(1)
                    End While
                End Using
            End If
            Dim t As String = ""
            Return If(Types.TryGetValue(name, t), t, "")
        End Function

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

        ''' <summary>
        ''' Database and DataSource stay empty whatever was opened. The real connection reports the
        ''' opened file as DataSource.
        ''' </summary>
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
        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            DbTransaction = transaction
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is never read, so TableDirect or StoredProcedure text runs as a plain SQL
        ''' statement. The real command opens the named table or runs the named query.
        ''' </summary>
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
            ' With CommandBehavior.CloseConnection, closing the reader closes only the SQLite
            ' connection. This OleDbConnection keeps Db set and still reports Open, where the real
            ' one reports Closed.
            Return Sqlite().ExecuteReader(behavior)
        End Function

        Private Function Sqlite() As SqliteCommand
            ' A command with no Connection fails on Conn.Tran with a NullReferenceException. The
            ' real command throws InvalidOperationException, saying the Connection property has
            ' not been initialized.
            If Conn.Tran IsNot Nothing AndAlso Transaction IsNot Conn.Tran Then Throw New InvalidOperationException("Execute requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
            Dim marks As New List(Of String)
            Dim c As New SqliteCommand(JetSql.ToSqlite(CommandText, AddressOf Conn.ColumnType, marks), Conn.Db)
            If Params.Count < marks.Count Then Throw New OleDbException("No value given for one or more required parameters.")
            For i As Integer = 0 To marks.Count - 1
                c.Parameters.Add(New SqliteParameter With {.Value = Params(i).SqliteValue(marks(i))})
            Next
            Return c
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter
        Public Property OleDbType As OleDbType
        ''' <summary>
        ''' DbType and OleDbType are not linked, and neither is inferred from Value. A parameter
        ''' built from a value keeps OleDbType 0 and DbType String, while the real parameter derives
        ''' both from the value and keeps them in step.
        ''' </summary>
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

        ' The value as Jet would store or compare it against a column of that declared type: text as
        ' JetSql.ForColumn reads it (as a date when the parameter is one), dates as text, DBDate without
        ' its time, Yes/No as 1/0.
        Friend Function SqliteValue(ByVal type As String) As Object
            Dim v As Object = Value
            If v Is Nothing Then Throw New OleDbException("No value given for one or more required parameters.")
            If TypeOf v Is String Then v = JetSql.ForColumn(v, If(OleDbType = OleDbType.Date OrElse OleDbType = OleDbType.DBDate, "DATE", type))
            If TypeOf v Is DateTime Then Return JetSql.Text(If(OleDbType = OleDbType.DBDate, CDate(v).Date, v))
            ' True goes in as 1, where Jet stores a true Yes/No as -1. Sum or arithmetic over such
            ' a column therefore has the opposite sign to Jet's.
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
                ' A name not in the list makes IndexOf -1, so the list throws
                ' ArgumentOutOfRangeException. The real collection throws IndexOutOfRangeException
                ' naming the parameter. RemoveAt and SetParameter by name do the same.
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

    ' Jet SQL to SQLite SQL, and Jet's reading of text as a date or number.
    Friend NotInheritable Class JetSql
        Private Const Value As String = "(?<v>\?|\x01(?<n>\d+)\x01)" ' a "?" mark or a quoted text (taken out)
        Private Shared ReadOnly Funcs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"Day", "CAST(strftime('%d',{0}) AS INTEGER)"}, {"Month", "CAST(strftime('%m',{0}) AS INTEGER)"},
            {"Year", "CAST(strftime('%Y',{0}) AS INTEGER)"}, {"DateValue", "datetime({0},'start of day')"},
            {"DateSerial", "printf('%04d-%02d-%02d 00:00:00',{0},{1},{2})"}, {"IsNull", "({0} IS NULL)"},
            {"Right", "substr({0},-({1}))"}, {"Sum", "CAST(""sum""({0}) AS REAL)"}}
        Private Shared ReadOnly FuncCall As New Regex("\b(" & String.Join("|", Funcs.Keys) & ")\s*\(", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)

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

        ' Text as Jet stores it in, or compares it with, a column of that declared type: a date read by
        ' the locale for a date column, a number read by the locale (currency sign, thousands) for a
        ' number or currency column, else the text as typed.
        Friend Shared Function ForColumn(ByVal s As String, ByVal type As String) As Object
            Dim d As DateTime, n As Decimal
            If Regex.IsMatch(type, "DATE|TIME") Then
                If ToDate(s, d) Then Return d
            ElseIf Regex.IsMatch(type, "INT|DOUBLE|CURRENCY") Then
                If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, n) Then Return If(type.Contains("INT"), Math.Round(n), n)
            Else
                Return s
            End If
            Throw New OleDbException("Data type mismatch in criteria expression.")
        End Function

        ' Where each comma-separated item of s starts, from start to the ")" closing the bracket open
        ' before start (or the end); last, one past that ")".
        Private Shared Function Items(ByVal s As String, ByVal start As Integer) As List(Of Integer)
            Dim at As New List(Of Integer) From {start}, depth As Integer = 0, i As Integer = start
            Do While i < s.Length
                Select Case s(i)
                    Case "("c
                        depth += 1
                    Case ")"c
                        If depth = 0 Then Exit Do
                        depth -= 1
                    Case ","c
                        If depth = 0 Then at.Add(i + 1)
                End Select
                i += 1
            Loop
            at.Add(i + 1)
            Return at
        End Function

        ' The column each value goes to or is compared with, by the value's place: col = value (or <>,
        ' <, >, <=, >=) and INSERT INTO t (cols) VALUES (values).
        Private Shared Function Targets(ByVal s As String) As Dictionary(Of Integer, String)
            Dim t As New Dictionary(Of Integer, String)
            ' Only a column name directly before =, <>, <, >, <= or >= is matched. Quoted text in
            ' BETWEEN or IN (...), or to the left of the operator, reaches SQLite unconverted,
            ' while Jet reads it against the column's type.
            For Each m As Match In Regex.Matches(s, "(\w+)\]?[\s)]*(?:<>|[<>]=?|=)[\s(]*" & Value)
                t(m.Groups("v").Index) = m.Groups(1).Value
            Next
            Dim ins As Match = Regex.Match(s, "^\s*INSERT\s+INTO\s+[^(]+\(([^)]*)\)\s*VALUES\s*\(", RegexOptions.IgnoreCase)
            If Not ins.Success Then Return t
            Dim cols() As String = ins.Groups(1).Value.Split(","c), at As List(Of Integer) = Items(s, ins.Index + ins.Length)
            For i As Integer = 0 To Math.Min(cols.Length, at.Count - 1) - 1
                Dim v As Match = Regex.Match(s.Substring(at(i), at(i + 1) - at(i) - 1), "^\s*" & Value & "\s*$")
                If v.Success Then t(at(i) + v.Groups("v").Index) = Regex.Replace(cols(i), "[\s\[\]]", "")
            Next
            Return t
        End Function

        ' Also gives, in marks, the declared type of the column each "?" mark goes to ("" if none).
        Friend Shared Function ToSqlite(ByVal sql As String, ByVal columnType As Func(Of String, String), ByVal marks As List(Of String)) As String
            Dim lits As New List(Of String), typesOf As String = ""
            ' Only '...' text is lifted out and converted. Jet reads #...# as a date literal, but
            ' here such literals are handed to SQLite as they stand.
            Dim s As String = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m As Match)
                                                                       lits.Add(m.Value)
                                                                       Return ChrW(1) & (lits.Count - 1) & ChrW(1)
                                                                   End Function)
            Dim goesTo As Dictionary(Of Integer, String) = Targets(s)
            For Each m As Match In Regex.Matches(s, Value)
                Dim col As String = Nothing, type As String = If(goesTo.TryGetValue(m.Index, col), columnType(col), "")
                If m.Value = "?" Then
                    marks.Add(type)
                    Continue For
                End If
                Dim n As Integer = CInt(m.Groups("n").Value), v As Object = ForColumn(lits(n).Substring(1, lits(n).Length - 2), type)
                If TypeOf v Is DateTime Then lits(n) = "'" & Text(v) & "'"
                If TypeOf v Is Decimal Then lits(n) = CDec(v).ToString(CultureInfo.InvariantCulture)
            Next
            s = Regex.Replace(s.Replace(";", " "), "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\[(\w+)\.(\w+)\]", "[$1].[$2]")
            If Regex.IsMatch(s, "^\s*UPDATE\b", RegexOptions.IgnoreCase) Then s = Regex.Replace(s, "(\bSET\s+|,\s*)[\w\[\]]+\.(?=[\w\[\]]+\s*=)", "$1", RegexOptions.IgnoreCase)
            ' LIMIT keeps exactly n rows. Jet's TOP n with ORDER BY also returns rows tied with
            ' the last one.
            Dim top As Match = Regex.Match(s, "\bTOP\s+(\d+)\b", RegexOptions.IgnoreCase)
            If top.Success Then s = s.Remove(top.Index, top.Length) & " LIMIT " & top.Groups(1).Value
            Dim sel As Match = Regex.Match(s, "^\s*SELECT\b(.*?)\bFROM\b", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If sel.Success Then
                Dim cols As String = sel.Groups(1).Value, at As List(Of Integer) = Items(cols & ")", 0), types(at.Count - 2) As String
                For i As Integer = 0 To types.Length - 1
                    types(i) = If(Regex.IsMatch(cols.Substring(at(i)), "^\s*DateValue\s*\(", RegexOptions.IgnoreCase), "DATETIME", "")
                Next
                If types.Contains("DATETIME") Then typesOf = "TYPES " & String.Join(",", types) & "; "
                s = s.Substring(0, sel.Groups(1).Index) & Regex.Replace(cols, "(?<=^|,)(\s*\w+\.(\w+))\s*(?=,|$)", "$1 AS $2 ") & s.Substring(sel.Groups(1).Index + sel.Groups(1).Length)
            End If
            s = Regex.Replace(s, "\bDate\(\)\s*([-+])\s*(\d+)", "datetime('now','localtime','start of day','$1$2 days')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bDate\(\)", "datetime('now','localtime','start of day')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bNow\(\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
            Dim f As Match = FuncCall.Match(s)
            While f.Success
                Dim at As List(Of Integer) = Items(s, f.Index + f.Length), args(at.Count - 2) As String
                For i As Integer = 0 To args.Length - 1
                    args(i) = s.Substring(at(i), at(i + 1) - at(i) - 1)
                Next
                s = s.Substring(0, f.Index) & String.Format(Funcs(f.Groups(1).Value), args) & s.Substring(at(at.Count - 1))
                f = FuncCall.Match(s)
            End While
            Return typesOf & Regex.Replace(s, ChrW(1) & "(\d+)" & ChrW(1), Function(m As Match) lits(CInt(m.Groups(1).Value)))
        End Function
    End Class

End Namespace
