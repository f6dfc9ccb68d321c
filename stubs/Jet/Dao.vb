' Stand-in for the DAO 3.6 COM library (DBEngine, Database) as the program calls it, over the SQLite
' files of the OleDb stand-in: the Jet password lives in the file's MSysDbPassword table.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.DAO

    Public Class DBEngine
        ' Connect is ";pwd=PASSWORD".
        Public Function OpenDatabase(ByVal Name As String, ByVal Options As Object, ByVal [ReadOnly] As Object, ByVal Connect As String) As Database
            Return New Database(OleDbConnection.OpenFile(Name, Pwd(Connect)))
        End Function

        Private Shared Function Pwd(ByVal Connect As String) As String
            Return Regex.Match(Connect, "pwd=(.*)", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ' The source's password comes in SrcLocale (";pwd=PASSWORD"), as in DAO; without it a
        ' database that has one is refused. The copy keeps the source's password.
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As String = "")
            Using c As SqliteConnection = OleDbConnection.OpenFile(SrcName, Pwd(SrcLocale))
                If IO.File.Exists(OleDbConnection.LocalPath(DstName)) Then Throw New COMException("Database already exists.")
                OleDbConnection.Exec(c, "VACUUM INTO ?", OleDbConnection.LocalPath(DstName))
            End Using
        End Sub
    End Class

    Public Class Database
        Private ReadOnly Db As SqliteConnection
        Friend Sub New(ByVal connection As SqliteConnection)
            Db = connection
        End Sub

        Public Sub NewPassword(ByVal bstrOld As String, ByVal bstrNew As String)
            If OleDbConnection.StoredPassword(Db) <> bstrOld Then Throw New COMException("Not a valid password.")
            OleDbConnection.Exec(Db, "DELETE FROM MSysDbPassword")
            OleDbConnection.Exec(Db, "INSERT INTO MSysDbPassword (PWD) VALUES (?)", bstrNew)
        End Sub

        Public Sub Close()
            Db.Dispose()
        End Sub
    End Class

End Namespace
