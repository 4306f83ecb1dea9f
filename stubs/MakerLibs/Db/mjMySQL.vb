' Replacement for the maker's mjDBLibMySQL library, written from the program's callers.
Imports System.Data.Common
Imports MySql.Data.MySqlClient

Namespace Global.mjDBLibMySQL

    Public Class mjMySQL
        Inherits mjDBLibBase.mjDBBase

        Protected Overrides Function OpenConnection(ByVal sConnStr As String) As DbConnection
            Dim cn As New MySqlConnection(sConnStr)
            cn.Open()
            Return cn
        End Function

        Protected Overrides Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
            Return New MySqlDataAdapter(DirectCast(cmd, MySqlCommand))
        End Function

        Protected Overrides ReadOnly Property LastInsertIdSQL As String
            Get
                Return "SELECT LAST_INSERT_ID()"
            End Get
        End Property

        ''' <summary>MySQL also treats \ as an escape inside quotes, so it is doubled too.</summary>
        Public Overrides Function CnvSQLData(ByVal oVal As Object) As String
            Return MyBase.CnvSQLData(oVal).Replace("\", "\\")
        End Function

    End Class

End Namespace
