' Replacement for the maker's mjDBLibBase library, written from the program's callers.
Imports System.Data.Common

Namespace Global.mjDBLibBase

    ''' <summary>
    ''' ADO.NET work shared by mjMySQL and mjSQLite. Errors are written to standard error and
    ''' reported through the return value (-1, False or Nothing); nothing is thrown to callers.
    ''' </summary>
    Public MustInherit Class mjDBBase

        Public Enum enmFieldType
            FT_Text = 0
            FT_Integer = 1
        End Enum

        Protected m_Conn As DbConnection
        ' The last reader handed out. MySQL allows one open reader per connection, so a reader
        ' the caller left open is closed before the next command.
        Private m_Reader As DbDataReader

        Protected MustOverride Function OpenConnection(ByVal sConnStr As String) As DbConnection
        Protected MustOverride Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
        Protected MustOverride ReadOnly Property LastInsertIdSQL As String

        Protected Sub LogError(ByVal sWhere As String, ByVal sSQL As String, ByVal ex As Exception)
            Console.Error.WriteLine(Me.GetType.Name & "." & sWhere & ": " & ex.Message & If(sSQL = "", "", " [" & sSQL & "]"))
        End Sub

        Protected Overridable ReadOnly Property OneReaderOnly As Boolean = True

        ' Values given after the SQL are bound in order to @p0, @p1, ...
        Protected Function NewCommand(ByVal sSQL As String, ByVal ParamArray args() As Object) As DbCommand
            If m_Conn Is Nothing Then Throw New InvalidOperationException("The database is not open.")
            ' MySQL allows one open reader per connection; SQLite allows several.
            If OneReaderOnly AndAlso m_Reader IsNot Nothing AndAlso Not m_Reader.IsClosed Then m_Reader.Close()
            Dim cmd As DbCommand = m_Conn.CreateCommand()
            cmd.CommandText = sSQL
            For i As Integer = 0 To args.Length - 1
                Dim p As DbParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                p.Value = If(args(i), DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Public Overridable Function DBOpen(ByVal sConnStr As String) As Boolean
            DBClose(True)
            Try
                m_Conn = OpenConnection(sConnStr)
                Return True
            Catch ex As Exception
                LogError("DBOpen", "", ex)
                m_Conn = Nothing
                Return False
            End Try
        End Function

        Public Sub DBClose(ByVal bDispose As Boolean)
            If m_Conn Is Nothing Then Return
            Try
                If m_Reader IsNot Nothing AndAlso Not m_Reader.IsClosed Then m_Reader.Close()
                m_Conn.Close()
                If bDispose Then m_Conn.Dispose()
            Catch ex As Exception
                LogError("DBClose", "", ex)
            End Try
            m_Reader = Nothing
            If bDispose Then m_Conn = Nothing
        End Sub

        Public ReadOnly Property IsDBOpened As Boolean
            Get
                Return m_Conn IsNot Nothing AndAlso m_Conn.State = ConnectionState.Open
            End Get
        End Property

        ''' <summary>Rows affected, or -1 on error.</summary>
        Public Function ExecuteNonQuery(ByVal sSQL As String, ByVal ParamArray args() As Object) As Integer
            Try
                Using cmd As DbCommand = NewCommand(sSQL, args)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                LogError("ExecuteNonQuery", sSQL, ex)
                Return -1
            End Try
        End Function

        Public Function ExecuteReader(ByVal sSQL As String, ByRef rs As DbDataReader) As Boolean
            rs = Nothing
            Try
                rs = NewCommand(sSQL).ExecuteReader()
                m_Reader = rs
                Return True
            Catch ex As Exception
                LogError("ExecuteReader", sSQL, ex)
                Return False
            End Try
        End Function

        ''' <summary>First column of the first row; Nothing for no row, DBNull or an error.</summary>
        Public Function ExecuteScalar(ByVal sSQL As String, ByVal ParamArray args() As Object) As Object
            Try
                Using cmd As DbCommand = NewCommand(sSQL, args)
                    Dim o As Object = cmd.ExecuteScalar()
                    ' DbCommand.ExecuteScalar gives DBNull.Value for a SQL NULL and Nothing when
                    ' there is no row; both become Nothing here, just as an error does, so a
                    ' caller cannot tell an empty result from a failed query.
                    If IsDBNull(o) Then Return Nothing
                    Return o
                End Using
            Catch ex As Exception
                LogError("ExecuteScalar", sSQL, ex)
                Return Nothing
            End Try
        End Function

        Public Function GetDataTable(ByVal sSQL As String, ByVal ParamArray args() As Object) As DataTable
            Try
                Using cmd As DbCommand = NewCommand(sSQL, args), da As DbDataAdapter = NewAdapter(cmd)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    Return dt
                End Using
            Catch ex As Exception
                LogError("GetDataTable", sSQL, ex)
                Return Nothing
            End Try
        End Function

        Private Shared Function SqlWhere(ByVal sWhere As String) As String
            Return If(sWhere = "", "", " WHERE " & sWhere)
        End Function

        ''' <summary>COUNT(*) of the table, or -1 on error.</summary>
        Public Function GetRowCount(ByVal sTable As String, Optional ByVal sWhere As String = "") As Integer
            Dim o As Object = ExecuteScalar("SELECT COUNT(*) FROM " & sTable & SqlWhere(sWhere))
            Return If(o Is Nothing, -1, CInt(o))
        End Function

        Public Function GetInsertID() As Long
            Dim o As Object = ExecuteScalar(LastInsertIdSQL)
            Return If(o Is Nothing, 0, CLng(o))
        End Function

        ''' <summary>MAX(field) as text, or "" when there is no row.</summary>
        Public Function GetMaxData(ByVal sTable As String, ByVal sField As String, ByVal sWhere As String) As String
            Dim o As Object = ExecuteScalar("SELECT MAX(" & sField & ") FROM " & sTable & SqlWhere(sWhere))
            Return If(o Is Nothing, "", o.ToString)
        End Function

        ''' <summary>MAX(field)+1, 1 for no row; -1 on error or above iMax (-1 = no limit).</summary>
        Public Function GetNextSeq(ByVal sTable As String, ByVal sField As String, ByVal sWhere As String, ByVal iMax As Integer) As Integer
            Try
                Using cmd As DbCommand = NewCommand("SELECT MAX(" & sField & ") FROM " & sTable & SqlWhere(sWhere))
                    Dim o As Object = cmd.ExecuteScalar()
                    ' This calls cmd.ExecuteScalar directly rather than ExecuteScalar above, so
                    ' DBNull must be handled here. For example, MAX over no rows gives DBNull, n
                    ' becomes 1, and with iMax 99 a stored maximum of 99 gives 100 and returns -1.
                    Dim n As Integer = If(IsDBNull(o) OrElse o Is Nothing, 0, CInt(o)) + 1
                    If iMax <> -1 AndAlso n > iMax Then
                        MessageBox.Show("더 이상 번호를 만들 수 없습니다. (최대값 " & iMax & ")", sTable, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return -1
                    End If
                    Return n
                End Using
            Catch ex As Exception
                LogError("GetNextSeq", sTable & "." & sField, ex)
                Return -1
            End Try
        End Function

        ''' <summary>Next free all-digit code of exactly iLen digits, zero-padded; "" on error.</summary>
        Public Function GetNextCodeNum(ByVal sTable As String, ByVal sField As String, ByVal iLen As Integer, ByVal sWhere As String) As String
            Dim nMax As Long = 0
            Try
                Using cmd As DbCommand = NewCommand("SELECT " & sField & " FROM " & sTable & " WHERE LENGTH(" & sField & ") = @len" & If(sWhere = "", "", " AND (" & sWhere & ")") & " ORDER BY " & sField & " DESC")
                    AddParam(cmd, "@len", DbType.Int32, iLen)
                    ' Among codes of one length, the first all-digit one in descending order is the
                    ' highest number.
                    Using rs As DbDataReader = cmd.ExecuteReader()
                        While rs.Read
                            Dim s As String = rs(0).ToString
                            If s.All(AddressOf Char.IsDigit) Then nMax = CLng(s) : Exit While
                        End While
                    End Using
                End Using
                Dim sNext As String = (nMax + 1).ToString.PadLeft(iLen, "0"c)
                ' If the highest code is already all nines, the padded text grows past iLen and ""
                ' comes back. For example, iLen 3 and a highest code of "999" gives "1000".
                Return If(sNext.Length > iLen, "", sNext)
            Catch ex As Exception
                LogError("GetNextCodeNum", sTable & "." & sField, ex)
                Return ""
            End Try
        End Function

        ''' <summary>True when no row has field = value (and the extra condition).</summary>
        Public Function IsUniq(ByVal sTable As String, ByVal sField As String, ByVal sValue As String, ByVal sWhere As String) As Boolean
            Try
                Using cmd As DbCommand = NewCommand("SELECT COUNT(*) FROM " & sTable & " WHERE " & sField & " = @val" & If(sWhere = "", "", " AND (" & sWhere & ")"))
                    AddParam(cmd, "@val", DbType.String, sValue)
                    Return CLng(cmd.ExecuteScalar()) = 0
                End Using
            Catch ex As Exception
                LogError("IsUniq", sTable & "." & sField, ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Adds a missing column (VARCHAR(size) or INT, NOT NULL DEFAULT sDefault when a default is
        ''' given). True when it exists already. "DEF_UPDATE" also sets the existing rows to the default.
        ''' </summary>
        Public Function AddColumn(ByVal sTable As String, ByVal sColumn As String, ByVal fType As enmFieldType, ByVal iSize As Integer, ByVal sDefault As String, ByVal sOption As String) As Boolean
            Dim rs As DbDataReader = Nothing
            If Not ExecuteReader("SELECT * FROM `" & sTable & "` WHERE 1=0", rs) Then Return False
            Dim bExists As Boolean = False
            For i As Integer = 0 To rs.FieldCount - 1
                If String.Compare(rs.GetName(i), sColumn, True) = 0 Then bExists = True
            Next
            rs.Close()
            If bExists Then Return True

            Dim sSQL As String = "ALTER TABLE `" & sTable & "` ADD COLUMN `" & sColumn & "` " & _
                                 If(fType = enmFieldType.FT_Text, "VARCHAR(" & iSize & ")", "INT")
            If sDefault <> "" Then sSQL &= " NOT NULL DEFAULT " & sDefault
            If ExecuteNonQuery(sSQL) < 0 Then Return False
            If sOption = "DEF_UPDATE" AndAlso sDefault <> "" Then
                If ExecuteNonQuery("UPDATE `" & sTable & "` SET `" & sColumn & "` = " & sDefault) < 0 Then Return False
            End If
            Return True
        End Function

        ''' <summary>Stores the image's bytes (its own format, PNG for in-memory bitmaps); Nothing clears it.</summary>
        Public Function BlobUpdate(ByVal sTable As String, ByVal sField As String, ByVal sWhere As String, ByVal img As Image) As Boolean
            Try
                Dim oVal As Object = DBNull.Value
                If img IsNot Nothing Then
                    Dim fmt As Imaging.ImageFormat = img.RawFormat
                    If fmt.Guid = Imaging.ImageFormat.MemoryBmp.Guid Then fmt = Imaging.ImageFormat.Png
                    Using ms As New IO.MemoryStream
                        img.Save(ms, fmt)
                        oVal = ms.ToArray()
                    End Using
                End If
                Using cmd As DbCommand = NewCommand("UPDATE " & sTable & " SET " & sField & " = @blob" & SqlWhere(sWhere))
                    AddParam(cmd, "@blob", DbType.Binary, oVal)
                    ' DbCommand.ExecuteNonQuery returns 0 when the WHERE matches no row, so an
                    ' update of a row that does not exist still reports True.
                    Return cmd.ExecuteNonQuery() >= 0
                End Using
            Catch ex As Exception
                LogError("BlobUpdate", sTable & "." & sField, ex)
                Return False
            End Try
        End Function

        Private Shared Sub AddParam(ByVal cmd As DbCommand, ByVal sName As String, ByVal t As DbType, ByVal oVal As Object)
            Dim p As DbParameter = cmd.CreateParameter()
            p.ParameterName = sName
            p.DbType = t
            p.Value = oVal
            cmd.Parameters.Add(p)
        End Sub

        ''' <summary>Text for a quoted SQL literal: ' doubled; DBNull or Nothing gives "".</summary>
        Public Overridable Function CnvSQLData(ByVal oVal As Object) As String
            If oVal Is Nothing OrElse IsDBNull(oVal) Then Return ""
            Return CStr(oVal).Replace("'", "''")
        End Function

    End Class

End Namespace
