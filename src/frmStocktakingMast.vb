Imports mjCtlFunc
Imports mjCtlDataGridView.modDataGridView
Imports mjDBLibBase
Imports mjLib
Imports mjFormZipCode.GetZipCode


Public Class frmStocktakingMast
    ''' <summary>
    ''' Shared SELECT for the master grid, built once in New; Refresh_Sheet_MastAll and
    ''' Refresh_Sheet_MastRow each append their own WHERE clause, so it must never end with a WHERE
    ''' or ORDER BY of its own.
    ''' </summary>
    Private mSELECT As String

    Private Const TBL_NAME As String = "stocktaking_m"

    ''' <summary>
    ''' Holds the save form that last raised OnSaved, so EventSavedRow can read the code it saved.
    ''' </summary>
    Private mFrmSave As frmStocktakingSave

    ''' <summary>
    ''' Cell value captured in dgDetail_CellBeginEdit; dgDetail_CellEndEdit compares against it to
    ''' skip unchanged edits.
    ''' </summary>
    Private m_xCellOldValue As Object
    ''' <summary>
    ''' Display text of the cell before editing, written to asset history as the old value when
    ''' usestat or zonecode changes.
    ''' </summary>
    Private m_xCellOldText As String

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim xValue As Object

        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

        ' An empty or absent CurVer value under the Excel.Application class key is taken to mean
        ' Excel is not installed; only the detail grid is exported, not the master list.
        xValue = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)

        If xValue Is Nothing Or xValue = "" Then
            modCommon.MyMsg("엑셀이 설치되지 않았습니다." & ControlChars.NewLine & "설치 후 진행바랍니다.", "")
        Else
            Me.dgDetail.ExportToExcel()
        End If
    End Sub


    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Call Refresh_Sheet_MastAll()
    End Sub


    ''' <summary>
    ''' Callback wired to the save form's OnSaved in ShowSaveForm, so the master grid reflects each
    ''' save while the dialog is still open.
    ''' </summary>
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As System.Windows.Forms.Form)

        mFrmSave = CType(frm, frmStocktakingSave)

        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                Call Refresh_Sheet_MastRow(mFrmSave.txtCode.Text, -1)
            Case enmSaveMode.SM_EDIT
                ' The edit case relies on dgMast still having the edited record as its current
                ' row, because that row's index is handed to the reload.
                Call Refresh_Sheet_MastRow(mFrmSave.txtCode.Text, Me.dgMast.CurrentRow.Index)
        End Select
    End Sub


    Private Sub DataDelete()

        Dim xDataRow As DataGridViewRow

        xDataRow = Me.dgMast.CurrentRow

        If xDataRow Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        If MyYesNo("『" & (xDataRow.Index + 1) & "번줄』 을(를) 정말로 삭제 하시겠습니까?", "", False) = DialogResult.No Then Exit Sub

        Dim xSql As String
        Dim pda_inout As String

        ' The protection flag is read fresh from the table rather than from the grid, so a change
        ' made elsewhere since the last query is respected.
        pda_inout = gDB.ExecuteScalar("SELECT pda_inout FROM stocktaking_m WHERE code = " & xDataRow.Cells("m_code").Value)

        ' Records with pda_inout "1" can only be removed by a user whose auth code is "000"; all
        ' other records can be deleted by anyone reaching this point.
        If pda_inout = "1" AndAlso (g_LoginUser.UserAuthCode <> "000") Then
            MyMsg("관리자만 삭제할 수 있습니다.", "")
            Exit Sub
        End If


        xSql = "delete from stocktaking_m"

        ''기본 키 조건 주기..
        xSql = xSql & " where code = " & xDataRow.Cells("m_code").Value

        ' The log entry is written before the delete, and a return of 1 from stocktakingLog stops
        ' the whole operation, so nothing is deleted without it.
        If stocktakingLog(xDataRow.Cells("m_code").Value, -1, "삭제") = 1 Then Exit Sub

        ' Zero affected rows is treated as failure and the grid row is kept, so grid and table
        ' stay in step.
        If gDB.ExecuteNonQuery(xSql) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If

        Me.dgMast.Rows.Remove(xDataRow)

        ' Removing the last master row fires no RowEnter, so the detail grid has to be emptied
        ' here by hand.
        If Me.dgMast.RowCount = 0 Then
            Me.dgDetail.Rows.Clear()
        End If
    End Sub

    Private Sub Refresh_Sheet_MastRow(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
        Dim xSqlStr As String

        xSqlStr = mSELECT

        xSqlStr = xSqlStr & " WHERE a.code = " & sCode

        ' Grid columns are named as the query's columns with this prefix, e.g. code becomes m_code
        ' and resultm_name becomes m_resultm_name.
        SqlToDataGrid(gDB, xSqlStr, Me.dgMast, rowIndex, "m_")

    End Sub

    Private Sub btnDataAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataAdd.Click
        Call DataAddNew()
    End Sub

    Private Sub DataAddNew()
        Dim xParams As String = ""

        Call ShowSaveForm(enmSaveMode.SM_ADDNEW, xParams)
    End Sub

    Private Sub btnDataDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataDel.Click
        Call DataDelete()
    End Sub

    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.btnDataAdd.PerformClick()
            Case Keys.F4
                Me.btnDataDel.PerformClick()
            Case Keys.F5
                Me.btnQuery.PerformClick()
            Case Keys.F8
                Me.btnExcel.PerformClick()
        End Select
    End Sub

    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Call Refresh_Sheet_MastAll()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitControls()
    End Sub

    Private Sub Refresh_Sheet_MastAll()

        Dim xSqlStr As String

        xSqlStr = mSELECT

        ' The date pickers' display text is placed directly into the BETWEEN bounds, so their
        ' format decides what range the database compares against.
        xSqlStr = xSqlStr & " WHERE a.regdate BETWEEN '" & Me.dtpDate1.Text & "' AND '" & Me.dtpDate2.Text & "'"

        ' Users without the etcOtherDept permission are limited to their own department;
        ' UserDeptCodeWhr is appended straight after the column name, so it must carry its own
        ' operator and value.
        If GetAuthUser("etcOtherDept", False) = False Then
            xSqlStr = xSqlStr & " AND a.deptcode" & g_LoginUser.UserDeptCodeWhr
        End If

        xSqlStr = xSqlStr & " ORDER BY a.regdate, a.code"

        SqlToDataGrid(gDB, xSqlStr, Me.dgMast, "m_")

        ' After reloading, the detail grid is loaded for whichever row is current, or cleared when
        ' the range returned no records.
        If Me.dgMast.CurrentRow IsNot Nothing Then
            Call Refresh_Sheet_Detail(Me.dgMast.CurrentRow.Index)
        Else
            Me.dgDetail.Rows.Clear()
        End If
    End Sub

    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode, ByVal sParam As String) As Boolean
        ' Always called with an empty parameter string from DataAddNew; the mode tells the save
        ' form whether it is adding or editing.
        Dim fs As New frmStocktakingSave(eSaveMode, sParam)

        AddHandler fs.OnSaved, AddressOf EventSavedRow

        ' The form is disposed whatever the dialog result; rows saved before a cancel have already
        ' reached the grid through EventSavedRow.
        If fs.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ShowSaveForm = True
            Me.dgMast.Select()
        Else
            ShowSaveForm = False
        End If
        fs.Dispose()
    End Function

    Public Sub New()
        Me.InitializeComponent()
        mSELECT = "SELECT a.code, a.regdate, a.resultm, c002.cdname AS resultm_name"
        ' IFNULL turns a record with no item, zone or department into the fixed label, so an empty
        ' code reads as a record covering all of them.
        mSELECT &= ", IFNULL(ci.cdname,'전체') AS itemname, IFNULL(cz.cdname,'전체') AS zonename, IFNULL(cd.cdname,'전체') AS deptname"
        mSELECT &= ", uf.username AS offrname"
        mSELECT &= ", a.pda_outtime, a.pda_intime"
        mSELECT &= " FROM stocktaking_m AS a"
        mSELECT &= " LEFT JOIN codetree AS ci ON a.itemcode = ci.code"
        mSELECT &= " LEFT JOIN codetree AS cz ON a.zonecode = cz.code"
        mSELECT &= " LEFT JOIN codetree AS cd ON a.deptcode = cd.code"
        mSELECT &= " LEFT JOIN local_user AS uf ON a.offrcode = uf.code"
        ' The cdediv filter sits in the join condition, so the master row is kept even when no
        ' result name matches; the same code set feeds the d_resultd combo in InitGrid.
        mSELECT &= " LEFT JOIN codebases AS c002 ON a.resultm = c002.code AND c002.cdediv='002'"
        CommFrmInit(Me, True)
        dgMast.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.IS_READONLY)
        dgDetail.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.IS_INPUT)

    End Sub

    Private Sub Refresh_Sheet_Detail(ByVal rowIndex As Integer)

        ' Remembers the master code most recently loaded into the detail grid; it keeps its value
        ' between calls.
        Static My_m_code As String = ""

        Dim pP1 As String
        Dim xSqlStr As String


        pP1 = CType(Me.dgMast.Item("m_code", rowIndex).Value, String)

        ' A master row with an empty code cell leaves the detail grid showing whatever it held
        ' before.
        If pP1 IsNot Nothing Then

            My_m_code = pP1

            xSqlStr = "SELECT s.asetcode, a.assetname, a.modelname, a.serialno, a.spec, a.usestat, a.buydate, a.buyamount, ci.cdname AS itemname, cd.cdname AS deptname, a.zonecode, uf.username AS offrname, uu.username"
            xSqlStr = xSqlStr & ", s.mcode AS s_mcode, s.resultd, s.bigo AS s_bigo"
            xSqlStr = xSqlStr & ", a.bcode AS barcode"
            xSqlStr = xSqlStr & ", a.ufield1, a.ufield2, a.ufield3, a.ufield4, a.ufield5, a.ufield6, a.ufield7, a.ufield8"

            xSqlStr = xSqlStr & " FROM stocktaking_t AS s"
            ' Inner joins drop any stocktaking line whose asset, item or department code has no
            ' match, so the detail grid can list fewer rows than the table holds for this master.
            xSqlStr = xSqlStr & " INNER JOIN assets AS a ON s.asetcode = a.code"
            xSqlStr = xSqlStr & " INNER JOIN codetree AS ci ON a.itemcode = ci.code"
            xSqlStr = xSqlStr & " INNER JOIN codetree AS cd ON a.deptcode = cd.code"
            xSqlStr = xSqlStr & " LEFT JOIN local_user AS uf ON a.offrcode = uf.code"
            xSqlStr = xSqlStr & " LEFT JOIN local_user AS uu ON a.usercode = uu.code"

            xSqlStr = xSqlStr & " WHERE s.mcode = " & pP1


            ' The find filter only narrows the detail grid; the field names it uses come from the
            ' find-key combo filled in InitControls.
            If txtFind.Text <> "" Then
                xSqlStr = xSqlStr & " AND (" & mjDBFunc.GetFilterSQL(CType(Me.cmbFindKey.SelectedValue, String), Me.txtFind.Text, Me.cmbFindOP.Text) & ")"
            End If

            xSqlStr = xSqlStr & " ORDER BY s.asetcode"
            SqlToDataGrid(gDB, xSqlStr, Me.dgDetail, "d_")
        End If

    End Sub

    ''' <summary>
    ''' RowEnter fires on every move between master rows, including during reloads, and each move
    ''' reloads the detail grid for the row entered.
    ''' </summary>
    Private Sub dgMast_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMast.RowEnter
        Call Refresh_Sheet_Detail(e.RowIndex)
    End Sub

    Private Sub InitControls()

        Call InitGrid()

        Dim alFindKey As New ArrayList

        ' Each value is an alias-qualified column of the detail query (a., ci., uu., uf., s.), so
        ' these must match the aliases in Refresh_Sheet_Detail or the filter SQL will fail.
        alFindKey.Add(New ValueDesc("a.bcode", "바코드"))
        alFindKey.Add(New ValueDesc("a.assetname", "자산명"))
        alFindKey.Add(New ValueDesc("a.modelname", "모델명"))
        alFindKey.Add(New ValueDesc("ci.cdname", "품목"))
        alFindKey.Add(New ValueDesc("a.serialno", "시리얼"))
        alFindKey.Add(New ValueDesc("a.spec", "규격"))
        alFindKey.Add(New ValueDesc("uu.username", "사용자"))
        alFindKey.Add(New ValueDesc("uf.username", "담당자"))
        alFindKey.Add(New ValueDesc("s.bigo", "실사메모"))

        mjDBFunc.BindFindKeyCombo(Me.cmbFindKey, alFindKey, 1)
        mjDBFunc.FillFindOP(Me.cmbFindOP, 0)

        ' Maps user field columns 1 to 8 onto g_AddFids indexes 0 to 7: for ii = 3, g_AddFids(2)
        ' decides whether d_ufield3 is shown and supplies its header.
        For ii As Integer = 1 To 8 Step 1
            If g_AddFids(ii - 1).isShown = False Then
                Me.dgDetail.Columns("d_ufield" & ii).Visible = False
            Else
                Me.dgDetail.Columns("d_ufield" & ii).Visible = True
                Me.dgDetail.Columns("d_ufield" & ii).HeaderText = g_AddFids(ii - 1).itemName
            End If
        Next
    End Sub

    Private Sub InitGrid()
        Dim xSQL As String

        xSQL = ""
        xSQL = xSQL & "SELECT code, cdname"
        xSQL = xSQL & " FROM codebases"
        xSQL = xSQL & " WHERE cdediv='002'"
        xSQL = xSQL & " ORDER BY code"
        Dim xDTB As DataTable
        xDTB = gDB.GetDataTable(xSQL)

        ' If a lookup query returns Nothing, that combo column keeps no data source, and cells in
        ' it cannot show names for their codes.
        If xDTB IsNot Nothing Then
            With Me.d_resultd
                .DataSource = xDTB
                .DisplayMember = "cdname"
                .ValueMember = "code"
            End With
        End If


        xSQL = ""
        xSQL = xSQL & "SELECT code, cdname"
        xSQL = xSQL & " FROM codebases"
        xSQL = xSQL & " WHERE cdediv='001'"
        xSQL = xSQL & " ORDER BY code"
        Dim xDTB2 As DataTable
        xDTB2 = gDB.GetDataTable(xSQL)

        If xDTB2 IsNot Nothing Then
            With Me.d_usestat
                .DataSource = xDTB2
                .DisplayMember = "cdname"
                .ValueMember = "code"
            End With
        End If

        xSQL = "SELECT code, cdname"
        xSQL = xSQL & " FROM codetree"
        ' Zones are codetree entries whose code begins with Z; a zonecode outside this list has no
        ' display name in the grid.
        xSQL = xSQL & " WHERE code LIKE 'Z%'"
        xSQL = xSQL & " ORDER BY code"
        Dim xDTBx As DataTable
        xDTBx = gDB.GetDataTable(xSQL)

        If xDTBx IsNot Nothing Then
            With Me.d_zonecode
                .DataSource = xDTBx
                .DisplayMember = "cdname"
                .ValueMember = "code"
            End With
        End If

        GridFormatNumber(Me.d_buyamount, 0)
    End Sub

    Private Sub dgDetail_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgDetail.CellBeginEdit

        m_xCellOldValue = dgDetail.Item(e.ColumnIndex, e.RowIndex).Value
        m_xCellOldText = dgDetail.Item(e.ColumnIndex, e.RowIndex).FormattedValue

    End Sub

    Private Sub dgDetail_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDetail.CellEndEdit
        Dim xValue As Object = dgDetail.Item(e.ColumnIndex, e.RowIndex).Value
        Dim xEditedText = dgDetail.Item(e.ColumnIndex, e.RowIndex).EditedFormattedValue

        ' Leaving a cell without changing its value ends here with no database write and no log
        ' entry.
        If m_xCellOldValue = xValue Then Exit Sub

        Dim pP1 As String
        Dim pS1 As String

        ' Each detail row carries its own master code and asset code, which together identify the
        ' stocktaking line in stocktaking_t.
        pS1 = CType(dgDetail.Item("d_s_mcode", e.RowIndex).Value.ToString, String)
        pP1 = CType(dgDetail.Item("d_asetcode", e.RowIndex).Value.ToString, String)

        Dim xSql As String

        Select Case dgDetail.Columns.Item(e.ColumnIndex).Name
            Case "d_resultd"
                xSql = "UPDATE stocktaking_t SET"
                xSql = xSql & " resultd = " & xValue.ToString
                xSql = xSql & " WHERE mcode = " & pS1 & " AND asetcode = " & pP1

                ' As in the other branches, the log call runs first and a return of 1 cancels the
                ' update.
                If stocktakingLog(pS1, pP1, "수정") = 1 Then Exit Sub

                If gDB.ExecuteNonQuery(xSql) <= 0 Then
                    MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                    Exit Sub
                End If

                Dim miResult As Integer = 0

                ' The master result is recomputed from all its lines: any line at 0 makes it 0,
                ' otherwise any line at 2 makes it 2, otherwise 1. For lines with results 1, 2, 1
                ' there is no 0 but there is a 2, so the master becomes 2.
                If gDB.GetRowCount("stocktaking_t", "mcode = " & pS1 & " AND resultd = 0") > 0 Then
                    miResult = 0
                ElseIf gDB.GetRowCount("stocktaking_t", "mcode = " & pS1 & " AND resultd = 2") > 0 Then
                    miResult = 2
                Else
                    miResult = 1
                End If

                xSql = "UPDATE stocktaking_m SET"
                xSql = xSql & " resultm = " & miResult.ToString
                xSql = xSql & " WHERE code = " & pS1

                ' The master log is written only when the new result differs from the stored one,
                ' and a return of 1 from it stops here; otherwise the update runs, and the master
                ' grid is changed only if it reports affected rows.
                If (miResult.ToString <> gDB.ExecuteScalar("SELECT resultm FROM stocktaking_m WHERE code = " & pS1) AndAlso stocktakingLog(pS1, -1, "수정") = 1) OrElse gDB.ExecuteNonQuery(xSql) <= 0 Then Exit Sub

                dgMast.Item("m_resultm", dgMast.CurrentRow.Index).Value = miResult
                dgMast.Item("m_resultm_name", dgMast.CurrentRow.Index).Value = GetStockTakingResultName(miResult)
            Case "d_s_bigo"
                xSql = "UPDATE stocktaking_t SET"
                If xValue Is Nothing Then
                    xSql = xSql & " bigo = ''"
                Else
                    ' Single quotes are doubled so that text containing an apostrophe stays inside
                    ' the SQL literal.
                    xSql = xSql & " bigo = '" & Replace(xValue.ToString, "'", "''") & "'"
                End If
                xSql = xSql & " WHERE mcode = " & pS1 & " AND asetcode = " & pP1

                If stocktakingLog(pS1, pP1, "수정") = 1 Then
                    Exit Sub
                Else
                    If gDB.ExecuteNonQuery(xSql) <= 0 Then
                        MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                        Exit Sub
                    End If
                End If
            ' usestat and zonecode are columns of the asset itself, so these two branches update
            ' assets rather than the stocktaking line, and also record an asset history entry.
            Case "d_usestat"
                xSql = "UPDATE assets SET"
                xSql = xSql & " usestat = " & xValue.ToString
                xSql = xSql & " WHERE code = " & pP1

                If stocktakingLog(pS1, pP1, "수정") = 1 Then Exit Sub

                If gDB.ExecuteNonQuery(xSql) <= 0 Then
                    MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                    Exit Sub
                End If

                ' Old and new values are written as display text, the combo names, not as the
                ' stored codes.
                AssetHistorySave(pP1, "사용상태 변경", m_xCellOldText, xEditedText)
            Case "d_zonecode"
                xSql = "UPDATE assets SET"
                xSql = xSql & " zonecode = '" & xValue.ToString & "'"
                xSql = xSql & " WHERE code = " & pP1

                If stocktakingLog(pS1, pP1, "수정") = 1 Then Exit Sub

                If gDB.ExecuteNonQuery(xSql) <= 0 Then
                    MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                    Exit Sub
                End If

                AssetHistorySave(pP1, "위치 변경", m_xCellOldText, xEditedText)
            ' Any other column reaching end-edit has no write path, so the change stays in the
            ' grid only and the message is shown.
            Case Else
                MyMsg("수정실패", "")
                Exit Sub
        End Select

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

    End Sub

    Private Sub btnSameAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSameAll.Click
        If dgDetail.RowCount = 0 Then
            MyMsg("먼저 재물조사 자료를 조회 후 처리 가능합니다.", "")
            Exit Sub
        End If

        ' Compares the master row's stored result code with 1; a master already at 1 is rejected
        ' before any confirmation.
        If dgMast.Item("m_resultm", dgMast.CurrentRow.Index).Value = 1 Then
            MyMsg("이미 [전체일치] 상태입니다.", "")
            Exit Sub
        End If

        If MyYesNo("정말 화면내 모든 자료의 실사확인상태를 [일치]로 처리하시겠습니다.", "전체일치", False) = DialogResult.No Then Exit Sub

        Dim xSql As String
        ' Every detail row was loaded for a single master code, so the first row's mcode stands
        ' for all of them.
        Dim pp As String = dgDetail.Item("d_s_mcode", 0).Value.ToString

        ''1) 실사 자료 처리
        xSql = "UPDATE stocktaking_t SET"
        xSql = xSql & " resultd = 1"
        ' The update covers every line of this master in the table, including lines hidden by the
        ' find filter.
        xSql = xSql & " WHERE mcode = " & pp

        If stocktakingLog(pp, -4, "수정") = 1 Then Exit Sub

        If gDB.ExecuteNonQuery(xSql) > 0 Then
            For Each xDRow As DataGridViewRow In dgDetail.Rows
                ' The value is written with the same numeric type the column already holds, so it
                ' matches the value of the combo list entry.
                If xDRow.Cells("d_resultd").ValueType Is GetType(Int64) Then
                    xDRow.Cells("d_resultd").Value = 1L
                Else
                    xDRow.Cells("d_resultd").Value = 1
                End If
            Next

            ''2) 실사 마스터 처리
            xSql = "UPDATE stocktaking_m SET"
            xSql = xSql & " resultm = 1"
            xSql = xSql & " WHERE code = " & pp

            ' The master is set to 1 only after the line update reports affected rows, matching
            ' the rule in dgDetail_CellEndEdit that all lines at 1 give a master of 1.
            If gDB.ExecuteNonQuery(xSql) > 0 Then
                dgMast.Item("m_resultm", dgMast.CurrentRow.Index).Value = 1
                dgMast.Item("m_resultm_name", dgMast.CurrentRow.Index).Value = GetStockTakingResultName(1)
            End If
        End If

    End Sub

    Private Sub btnQuery_Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery_Detail.Click
        ' Guards the CurrentRow access; with rows present, the current row's code is used to
        ' reload the details under the current find settings.
        If dgMast.RowCount > 0 Then
            Call Refresh_Sheet_Detail(dgMast.CurrentRow.Index)
        End If
    End Sub

    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ' Marking the key handled keeps Enter from reaching the text box, and selecting the
            ' text afterwards lets the next search term replace it.
            e.Handled = True
            Me.btnQuery_Detail.PerformClick()
            Me.txtFind.SelectAll()
        End If
    End Sub
End Class
