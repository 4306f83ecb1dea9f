' Replacement for the maker's mjCtlDataGridView library, written from the program's callers.
Imports System.Data.Common
Imports mjDBLibBase

Namespace Global.mjCtlDataGridView

    Public Module modDataGridView

        ' Reader ordinal for each grid column (column Name minus the prefix = field name), -1 if none.
        Private Function MapColumns(ByVal rs As DbDataReader, ByVal grid As DataGridView, ByVal prefix As String) As Integer()
            Dim fields As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To rs.FieldCount - 1
                If Not fields.ContainsKey(rs.GetName(i)) Then fields.Add(rs.GetName(i), i)
            Next
            Dim map(grid.Columns.Count - 1) As Integer
            For Each col As DataGridViewColumn In grid.Columns
                Dim sName As String = col.Name
                If prefix <> "" AndAlso sName.StartsWith(prefix) Then sName = sName.Substring(prefix.Length)
                map(col.Index) = If(fields.ContainsKey(sName), fields(sName), -1)
            Next
            Return map
        End Function

        Private Function CellValue(ByVal rs As DbDataReader, ByVal ord As Integer) As Object
            If IsDBNull(rs(ord)) Then Return ""
            Return rs(ord)
        End Function

        ''' <summary>Clears the grid and adds one unbound row per result row.</summary>
        Public Function SqlToDataGrid(ByVal db As mjDBBase, ByVal sSQL As String, ByVal grid As DataGridView, Optional ByVal prefix As String = "") As Boolean
            Dim rs As DbDataReader = Nothing
            grid.Rows.Clear()
            If Not db.ExecuteReader(sSQL, rs) Then Return False
            Try
                Dim map() As Integer = MapColumns(rs, grid, prefix)
                While rs.Read
                    Dim vals(map.Length - 1) As Object
                    For i As Integer = 0 To map.Length - 1
                        If map(i) >= 0 Then vals(i) = CellValue(rs, map(i))
                    Next
                    grid.Rows.Add(vals)
                End While
            Finally
                rs.Close()
            End Try
            ' Mono leaves a grid that was filled but never shown without a current row; .NET makes the first one current.
            If grid.CurrentCell Is Nothing AndAlso grid.Rows.Count > 0 Then grid.CurrentCell = grid.Rows(0).Cells.Cast(Of DataGridViewCell).FirstOrDefault(Function(c) c.Visible)
            Return True
        End Function

        ''' <summary>Writes the first result row into grid row rowIndex; -1 appends a row and returns its index.</summary>
        Public Function SqlToDataGrid(ByVal db As mjDBBase, ByVal sSQL As String, ByVal grid As DataGridView, ByRef rowIndex As Integer, Optional ByVal prefix As String = "") As Boolean
            Dim rs As DbDataReader = Nothing
            If Not db.ExecuteReader(sSQL, rs) Then Return False
            Try
                If Not rs.Read Then Return False
                Dim map() As Integer = MapColumns(rs, grid, prefix)
                If rowIndex = -1 Then rowIndex = grid.Rows.Add()
                For i As Integer = 0 To map.Length - 1
                    If map(i) >= 0 Then grid(i, rowIndex).Value = CellValue(rs, map(i))
                Next
            Finally
                rs.Close()
            End Try
            Return True
        End Function

        Public Sub GridFormatNumber(ByVal col As DataGridViewColumn, Optional ByVal decimals As Integer = 0)
            col.DefaultCellStyle.Format = "N" & decimals
            col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Sub

    End Module

End Namespace
