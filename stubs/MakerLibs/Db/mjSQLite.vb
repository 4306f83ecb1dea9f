' The Linux build of System.Data.SQLite has no sqlite3_key: where a connection string's Password cannot be applied, the file is opened without it.
Imports System.Data.Common
Imports System.Data.SQLite

Namespace Global.mjDBLibSQLite

    Public Class mjSQLite
        Inherits mjDBLibBase.mjDBBase

        Protected Overrides Function OpenConnection(ByVal sConnStr As String) As DbConnection
            Dim cn As New SQLiteConnection(sConnStr)
            Try
                cn.Open()
            Catch ex As EntryPointNotFoundException
                cn.Dispose()
                Dim sb As New SQLiteConnectionStringBuilder(sConnStr)
                sb.Remove("Password")
                LogError("DBOpen", "", New Exception("Password cannot be applied here; opening " & sb.DataSource & " without it"))
                cn = New SQLiteConnection(sb.ConnectionString)
                cn.Open()
            End Try
            Return cn
        End Function

        Protected Overrides Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
            Return New SQLiteDataAdapter(DirectCast(cmd, SQLiteCommand))
        End Function

        Protected Overrides ReadOnly Property OneReaderOnly As Boolean = False

        Protected Overrides ReadOnly Property LastInsertIdSQL As String
            Get
                Return "SELECT last_insert_rowid()"
            End Get
        End Property

        Public Function CreateDataAdapter(ByVal sSQL As String) As SQLiteDataAdapter
            ' Unlike the base methods, this calls NewCommand without a Try, so a closed database
            ' throws InvalidOperationException to the caller.
            Return New SQLiteDataAdapter(DirectCast(NewCommand(sSQL), SQLiteCommand))
        End Function

        Public Sub Vaccum()
            ExecuteNonQuery("VACUUM")
        End Sub

    End Class

End Namespace
