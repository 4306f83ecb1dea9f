' Builds a table of asset counts for a chosen period, with one column per child category of the
' selected item code and one row per child of the selected zone or department code. Refresh_Sheet
' rebuilds both header sets through CreateColumnHeaders and CreateRowHeaders and runs one grouped
' COUNT query over assets. It puts each count in the cell whose row code and column name match the
' query's truncated codes, then fills the row-total column and the column-total row. The header
' builders and the query must cut codes to the same length, lv * 3 + 1, or counts find no row or
' column. Load must fill the year, month and quarter boxes before Shown starts the first refresh,
' because the query reads their text.
Imports System.Data.Common

Public Class frmAssetSum
    
    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Call Refresh_Sheet()
    End Sub

    ''' <summary>
    ''' F5 reruns the query and F8 exports, both through their buttons so the same click handlers
    ''' run.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Call Me.btnQuery.PerformClick()
            Case Keys.F8
                Call Me.btnExcel.PerformClick()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Runs the first query once the form is shown, after Load has set the period defaults.
    ''' </summary>
    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call Refresh_Sheet()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 means zones; Refresh_Sheet treats any other index as departments.
        Me.cmbSumType.SelectedIndex = 0

        ' Adds the current year and the four before it, oldest first, so the last item is this
        ' year; Refresh_Sheet reads only the first four characters of the item text.
        For idx As Integer = 4 To 0 Step -1
            Me.cmbYear.Items.Add(Now.AddYears(idx * -1).Year & " 년")
        Next
        Me.cmbYear.SelectedIndex = Me.cmbYear.Items.Count - 1
        ' Month index is zero-based; the quarter index is (month - 1) \ 3, so May gives 4 \ 3 = 1,
        ' the second quarter.
        Me.cmbMonth.SelectedIndex = Now.Month - 1
        Me.cmbQuart.SelectedIndex = (Now.Month - 1) \ 3
        ' The quarter box takes the month box's place; the option handlers show only the one that
        ' matches the chosen term.
        Me.cmbQuart.Location = Me.cmbMonth.Location

        Call InitGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the columns as a hidden code column, a name column, one column per child of
    ''' parentCode, then a total column. Each child column is named by its code cut to lv * 3 + 1
    ''' characters, so level 1 keeps 4. Refresh_Sheet uses that name to place counts.
    ''' </summary>
    Private Sub CreateColumnHeaders(ByVal parentCode As String, ByVal lv As Integer)
        Dim sSQL As String
        Dim rs As DbDataReader = Nothing
        Dim idx As Integer

        Me.dgList.Columns.Clear()
        idx = Me.dgList.Columns.Add("div_code", "분류코드")
        Me.dgList.Columns.Item(idx).Visible = False
        idx = Me.dgList.Columns.Add("div_name", "분류명")
        Me.dgList.Columns.Item(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        sSQL = "SELECT code, cdname FROM codetree"
        sSQL = sSQL & " WHERE pcode = '" & Replace(parentCode, "'", "''") & "'"

        ' If the query fails, the grid keeps only the two fixed columns and gets no total column.
        If Not gDB.ExecuteReader(sSQL, rs) Then Exit Sub
        While rs.Read
            idx = Me.dgList.Columns.Add(rs("code").ToString.Substring(0, lv * 3 + 1), rs("cdname").ToString)
            Me.dgList.Columns.Item(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End While
        rs.Close()

        '하위항목 없으면 자기자신 표시 (Mid keeps a level-3 code whole, as SUBSTR does)
        If Me.dgList.ColumnCount = 2 Then
            For Each r As DataRow In gDB.GetDataTable("SELECT code, cdname FROM codetree WHERE code=@p0", parentCode).Rows
                idx = Me.dgList.Columns.Add(Mid(r("code").ToString, 1, lv * 3 + 1), r("cdname").ToString)
                Me.dgList.Columns.Item(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
        End If

        ' The total column must stay last, because Refresh_Sheet writes row sums to ColumnCount -
        ' 1 and leaves that column out of them.
        idx = Me.dgList.Columns.Add("total", "분류계")
        Me.dgList.Columns.Item(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.dgList.Columns.Item(idx).DefaultCellStyle.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Rebuilds the rows the same way: column 0 holds the truncated code that is matched against
    ''' the query's rowcode, and column 1 holds the name.
    ''' </summary>
    Private Sub CreateRowHeaders(ByVal parentCode As String, ByVal lv As Integer)
        Dim sSQL As String
        Dim rs As DbDataReader = Nothing

        Dim rowIdx As Integer

        Me.dgList.Rows.Clear()
        sSQL = "SELECT code, cdname FROM codetree"
        sSQL = sSQL & " WHERE pcode = '" & Replace(parentCode, "'", "''") & "'"

        If Not gDB.ExecuteReader(sSQL, rs) Then Exit Sub
        While rs.Read
            rowIdx = Me.dgList.Rows.Add(New String() {rs("code").ToString.Substring(0, lv * 3 + 1), rs("cdname").ToString})
        End While
        rs.Close()

        '하위항목 없으면 자기자신 표시 (Mid keeps a level-3 code whole, as SUBSTR does)
        If Me.dgList.RowCount = 0 Then
            sSQL = "SELECT code, cdname FROM codetree"
            sSQL = sSQL & " WHERE code = '" & Replace(parentCode, "'", "''") & "'"

            If Not gDB.ExecuteReader(sSQL, rs) Then Exit Sub
            While rs.Read
                rowIdx = Me.dgList.Rows.Add(New String() {Mid(rs("code").ToString, 1, lv * 3 + 1), rs("cdname").ToString})
            End While
            rs.Close()
        End If

        ' This row must stay last, because Refresh_Sheet skips RowCount - 1 when it matches codes
        ' and sums rows, and writes the column totals there.
        rowIdx = Me.dgList.Rows.Add(New String() {"total", "합계"})
        Me.dgList.Rows(rowIdx).DefaultCellStyle.ForeColor = Color.Blue

    End Sub

    Private Sub Refresh_Sheet()
        Dim sSQL As String
        Dim rs As DbDataReader = Nothing

        Dim levelIC As Integer
        Dim levelZD As Integer

        Dim sZD As String
        Dim sIC As String

        Dim sField As String
        Dim total_row As Integer

        Dim div_code As String

        Dim qTermS As String
        Dim qTermE As String

        Dim idx As Integer
        Dim idx2 As Integer

        ' With no item chosen, the root code I000000000 is used at level 1, so the columns are the
        ' top-level categories and each itemcode is cut to 4 characters.
        If Me.fbItem.Code = "" Then
            levelIC = 0 + 1
            Call CreateColumnHeaders("I000000000", levelIC)
        Else
            levelIC = GetItemCodeLevel(Me.fbItem.Code) + 1
            Call CreateColumnHeaders(Me.fbItem.Code, levelIC)
        End If
        ' Uses the same prefix length as the column names, so each grouped itemcode equals one
        ' column name.
        sIC = "SUBSTR(a.itemcode,1," & (levelIC * 3 + 1) & ")"

        ' div_code selects the root for the rows: Z000000000 for zones and D000000000 for
        ' departments.
        If Me.cmbSumType.SelectedIndex = 0 Then
            div_code = "Z"
            sZD = "a.zonecode"
        Else
            div_code = "D"
            sZD = "a.deptcode"
        End If
        If Me.fbZoneDept.Code = "" Then
            levelZD = 0 + 1
            Call CreateRowHeaders(div_code & "000000000", levelZD)
        Else
            levelZD = GetItemCodeLevel(Me.fbZoneDept.Code) + 1
            Call CreateRowHeaders(Me.fbZoneDept.Code, levelZD)
        End If
        sField = "SUBSTR(" & sZD & ",1," & (levelZD * 3 + 1) & ")"

        sSQL = "SELECT " & sIC & " AS itemcode, " & sField & " AS rowcode, COUNT(*) AS cnt"
        sSQL = sSQL & " FROM assets AS a"

        qTermS = ""
        qTermE = ""

        ' Builds the period bounds as yyyy-MM-dd strings from the combo text and the quarter
        ' index.
        Dim setYear As String = Me.cmbYear.Text.Substring(0, 4)
        Dim setMonth As String = Me.cmbMonth.Text.Substring(0, 2)
        Dim setQuart As String = CStr(Me.cmbQuart.SelectedIndex)

        If Me.optTermMonth.Checked = True Then
            qTermS = setYear & "-" & setMonth & "-01"
            ' DaysInMonth gives the last day, so year 2024 and month 02 give 2024-02-29.
            qTermE = setYear & "-" & setMonth & "-" & Format(Date.DaysInMonth(CInt(setYear), CInt(setMonth)), "00")

        ElseIf Me.optTermQuart.Checked = True Then
            Select Case Me.cmbQuart.SelectedIndex
                Case 0
                    qTermS = setYear & "-01-01"
                    qTermE = setYear & "-03-31"
                Case 1
                    qTermS = setYear & "-04-01"
                    qTermE = setYear & "-06-30"
                Case 2
                    qTermS = setYear & "-07-01"
                    qTermE = setYear & "-09-30"
                Case Else
                    qTermS = setYear & "-10-01"
                    qTermE = setYear & "-12-31"
            End Select
        Else
            ' When neither the month nor the quarter option is checked, the period is the whole
            ' year.
            qTermS = setYear & "-01-01"
            qTermE = setYear & "-12-31"
        End If

        ' An asset counts when its life overlaps the period: it was bought on or before the last
        ' day, and its enddate is empty or on or after the first day. Strings in yyyy-MM-dd form
        ' compare in date order.
        sSQL = sSQL & " WHERE a.buydate<='" & qTermE & "'"
        sSQL = sSQL & " AND (a.enddate='' OR a.enddate>='" & qTermS & "')"

        ' Limits the rows to codes under the chosen item and zone or department; without a choice,
        ' the prefix grouping covers every code.
        If Me.fbItem.Code <> "" Then
            sSQL = sSQL & " AND a.itemcode" & GetItemCodeWhere(Me.fbItem.Code, False)
        End If
        If Me.fbZoneDept.Code <> "" Then
            sSQL = sSQL & " AND " & sZD & GetItemCodeWhere(Me.fbZoneDept.Code, False)
        End If

        ' Users without the etcOtherDept right are limited by their own department condition.
        If Not GetAuthUser("etcOtherDept", False) Then
            sSQL = sSQL & " AND a.deptcode" & g_LoginUser.UserDeptCodeWhr
        End If

        ' Grouping on the same truncated expressions gives one count for each column and row pair.
        sSQL = sSQL & " GROUP BY " & sIC & "," & sField

        If Not gDB.ExecuteReader(sSQL, rs) Then Exit Sub
        While rs.Read
            ' total_row leaves the trailing total row out of the search.
            idx = -1: total_row = Me.dgList.RowCount - 1
            For idx2 = 0 To total_row - 1
                If Me.dgList.Item(0, idx2).Value = rs("rowcode") Then
                    idx = idx2
                    Exit For
                End If
            Next
            ' A rowcode with no header row is reported and skipped.
            If idx = -1 Then
                Call MyMsg("유효하지 않은 데이터가 발견되었습니다.", "")
                Continue While
            End If
            ' The target cell is found by column name, which equals the truncated item code.
            Me.dgList.Item(rs("itemcode").ToString, idx).Value = CInt(rs("cnt"))
        End While

        rs.Close()

        '행합: 분류계
        Dim cellTotal As Integer

        ' Sums each data row from column 2 up to the column before the total; empty cells are set
        ' to 0 so the column pass below reads numbers.
        For idx = 0 To Me.dgList.RowCount - 1 - 1
            cellTotal = 0
            For idx2 = 2 To Me.dgList.ColumnCount - 1 - 1  'idx 0: div_code, idx 1: div_name
                If Me.dgList.Item(idx2, idx).Value Is Nothing Then Me.dgList.Item(idx2, idx).Value = 0 : Continue For
                cellTotal = cellTotal + Me.dgList.Item(idx2, idx).Value
            Next
            Me.dgList.Item(Me.dgList.ColumnCount - 1, idx).Value = cellTotal
        Next

        '열합: 합계
        For idx = 2 To Me.dgList.ColumnCount - 1
            ' The column pass also covers the total column, so the bottom-right cell gets the
            ' grand total of the row sums.
            cellTotal = 0
            For idx2 = 0 To Me.dgList.RowCount - 1 - 1
                If Me.dgList.Item(idx, idx2).Value Is Nothing Then Me.dgList.Item(idx, idx2).Value = 0 : Continue For
                cellTotal = cellTotal + Me.dgList.Item(idx, idx2).Value
            Next
            Me.dgList.Item(idx, Me.dgList.RowCount - 1).Value = cellTotal
        Next

    End Sub

    Public Sub New()
        InitializeComponent()
        Call CommFrmInit(Me, True)

        Me.dgList.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.Default)       '-- 여기는 치우지 마시오.
    End Sub

    Private Sub InitGrid()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Asks first, and No stops the export.
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim val_ As Object
        ' Checks for Excel through the CurVer value under the registry's Excel.Application key; if
        ' the value is missing or empty, the export ends with a message.
        val_ = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If val_ Is Nothing Or val_ = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "") : Exit Sub
        End If
        Me.dgList.ExportToExcel()
    End Sub

    ''' <summary>
    ''' Switching between zone and department clears the chosen code, which belongs to the other
    ''' tree, and makes the find box accept only the new kind.
    ''' </summary>
    Private Sub cmbSumType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSumType.SelectedIndexChanged
        '위치, 부서
        Me.fbZoneDept.Text = ""
        If Me.cmbSumType.SelectedIndex = 0 Then Me.fbZoneDept.AcceptType = ucFindBox.enFindBoxType.EFB_ZONE Else Me.fbZoneDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
    End Sub

    ''' <summary>
    ''' The quarter box is visible only while the quarter term is checked; the month handler does
    ''' the same for the month box.
    ''' </summary>
    Private Sub optTermQuart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTermQuart.CheckedChanged
        Me.cmbQuart.Visible = Me.optTermQuart.Checked
    End Sub

    Private Sub optTermMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTermMonth.CheckedChanged
        Me.cmbMonth.Visible = Me.optTermMonth.Checked
    End Sub
End Class
