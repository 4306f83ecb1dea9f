' Maintains permission groups and what each group may use. The master grid lists groups from
' authgroup, leaving out "000", which also cannot be edited or deleted here. Selecting a group
' loads two detail grids from authitem LEFT JOIN auths: screen items ("mnu%") with read and write
' checkboxes, and other items ("etc%") with an allow checkbox. Groups themselves are added and
' edited through the modal frmAuthSave, whose OnSaved callback re-reads just that row. Detail
' edits only mark rows dirty through the rowtag cell's Tag, and btnSave_Click turns each dirty row
' into a DELETE, INSERT or UPDATE on auths for the group code cached in the detail grid's Tag.
Imports mjLib.modDBAccess
Imports mjLib.modCommon

Imports mjForms.clsForms

Imports mjCtlDataGridView.modDataGridView

Imports System.Data.Common

Public Class frmAuthMast
    ' MAIN SELECT문 - 문자열 보관용
    Private mSELECT As String

    ' 해당폼에서 CRUD를 수행할 테이블
    Const TBL_NAME As String = "authgroup"

    ''' <summary>
    ''' Builds the base SELECT that both the full list and the single-row refresh extend with a
    ''' WHERE clause, then applies the common form setup and grid styles.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        mSELECT = "SELECT a.code, a.cdname, a.bigo"
        mSELECT &= " FROM " & TBL_NAME & " AS a"

        CommFrmInit(Me, True)

        dgMast.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.Normal)
        dgDetail1.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.Edit)
        dgDetail2.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.Edit)
    End Sub

    ' SQL 문자열 리터럴용 값 변환 (따옴표 이스케이프)
    Private Function SqlText(ByVal value As Object) As String
        ' Doubling single quotes keeps a value inside its quoted SQL literal, e.g. O'Neil becomes
        ' O''Neil; Nothing becomes an empty string through Convert.ToString.
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    Private Sub btnQuery_Click(sender As Object, e As EventArgs) Handles btnQuery.Click
        ' 목록 재조회
        Refresh_Sheet_MastAll()
    End Sub

    ''' <summary>
    ''' Holds the save form from the last OnSaved callback; the Form argument is assigned here so
    ''' its txtCode can be read.
    ''' </summary>
    Dim mFrmSave As AMS.frmAuthSave

    ''' <summary>
    ''' Callback for frmAuthSave.OnSaved that re-reads only the saved group. It passes -1 for a new
    ''' group, and the current master row index for an edit, so that row is the one refreshed.
    ''' </summary>
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As System.Windows.Forms.Form)


        mFrmSave = frm
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                Refresh_Sheet_MastRow(mFrmSave.txtCode.Text, -1)
            Case enmSaveMode.SM_EDIT
                Refresh_Sheet_MastRow(mFrmSave.txtCode.Text, dgMast.CurrentRow.Index)
        End Select

    End Sub

    Private Sub frmAuthMast_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A disabled Save button means the user lacks the edit right (see InitControl), so there
        ' is nothing to prompt about.
        If btnSave.Enabled = False Then Exit Sub

        ' 저장되지 않으면 종료 못하게...........................
        ' 화면별 권한, 기타권한: one question for both grids.
        If HasUnsavedAuth() Then
            ' Yes saves and lets the form close, No closes and discards the edits, and Cancel, the
            ' default button, keeps the form open.
            Select Case MyYesNoCancel("권한 변경사항이 저장되지 않았습니다." & vbCrLf & vbCrLf &
                                "지금 저장하시겠습니까?", "저장확인", MessageBoxDefaultButton.Button3)
                Case Windows.Forms.DialogResult.Yes
                    btnSave.PerformClick()
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Applies the header checkbox to every screen row. Only rows whose value actually changes are
    ''' marked dirty, and clearing read also clears write, because the grid never keeps write
    ''' without read.
    ''' </summary>
    Private Sub chkAllRead_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllRead.CheckedChanged
        For Each drv As DataGridViewRow In dgDetail1.Rows
            If drv.Cells("d_readauth").Value <> chkAllRead.CheckState Then
                drv.Cells("d_readauth").Value = chkAllRead.CheckState
                If chkAllRead.CheckState = CheckState.Unchecked Then drv.Cells("d_writeauth").Value = CheckState.Unchecked
                drv.Cells("d_rowtag").Tag = "t"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Skips cells tagged "n/a" (items with itemwrite = 0); checking write also checks read,
    ''' mirroring the per-cell rule in dgDetail1_CellContentClick.
    ''' </summary>
    Private Sub chkAllWrite_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllWrite.CheckedChanged
        For Each drv As DataGridViewRow In dgDetail1.Rows
            If drv.Cells("d_writeauth").Tag <> "n/a" Then
                If drv.Cells("d_writeauth").Value <> chkAllWrite.CheckState Then
                    drv.Cells("d_writeauth").Value = chkAllWrite.CheckState
                    If chkAllWrite.CheckState = CheckState.Checked Then drv.Cells("d_readauth").Value = CheckState.Checked
                    drv.Cells("d_rowtag").Tag = "t"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern for the other-items grid, which has only the allow flag.
    ''' </summary>
    Private Sub chkAllAllow_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllAllow.CheckedChanged
        For Each drv As DataGridViewRow In dgDetail2.Rows
            If drv.Cells("d2_allow").Value <> chkAllAllow.CheckState Then
                drv.Cells("d2_allow").Value = chkAllAllow.CheckState
                drv.Cells("d2_rowtag").Tag = "t"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Any finished edit in the other-items grid marks its row dirty, even when the value ends up
    ''' unchanged.
    ''' </summary>
    Private Sub dgDetail2_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetail2.CellEndEdit
        dgDetail2.Item("d2_rowtag", e.RowIndex).Tag = "t"
    End Sub

    '================================================================================
    ' DATA를 삭제한다
    ' 관리자 입력
    '================================================================================
    Private Sub DataDelete()
        Dim drv As DataGridViewRow = dgMast.CurrentRow

        If drv Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' "000" is the administrator group, which this guard protects from deletion.
        If drv.Cells("m_code").Value.ToString = "000" Then
            MyMsg("관리자 권한은 삭제할 수 없습니다.", "")
            Exit Sub
        End If

        If MyYesNo("『" & drv.Index + 1 & "번줄』 을(를) 정말로 삭제 하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then Exit Sub

        ' 삭제 SQL 생성 및 실행
        Dim sQuery As String = "delete from " & TBL_NAME

        sQuery &= " where code = '" & SqlText(drv.Cells("m_code").Value) & "'"

        ' Zero affected rows counts as failure, e.g. when referencing data blocks the delete; the
        ' grid row is then kept.
        If gDB.ExecuteNonQuery(sQuery) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If

        dgMast.Rows.Remove(drv)

        ' Reloads both detail grids for whichever row becomes current, or empties them when no row
        ' remains.
        If dgMast.CurrentRow IsNot Nothing Then
            Refresh_Sheet_Detail1(dgMast.CurrentRow.Index)
            Refresh_Sheet_Detail2(dgMast.CurrentRow.Index)
        Else
            dgDetail1.Rows.Clear()
            dgDetail2.Rows.Clear()
        End If


    End Sub

    '================================================================================
    ' dgMast 한건을 불러와서 화면 리프레쉬
    '================================================================================
    Private Sub Refresh_Sheet_MastRow(ByVal sCode As String,
                                      Optional ByVal rowIndex As Integer = -1)

        ' Reuses the base SELECT filtered to one code, and passes rowIndex and the "m_" prefix of
        ' the master grid's column names (such as m_code) on to SqlToDataGrid.
        Dim sQuery As String = mSELECT
        sQuery = sQuery & " WHERE a.code = '" & SqlText(sCode) & "'"

        SqlToDataGrid(gDB, sQuery, dgMast, rowIndex, "m_")

    End Sub


    Private Sub btnDataAdd_Click(sender As Object, e As EventArgs) Handles btnDataAdd.Click
        DataAddNew()
    End Sub
    Private Sub DataAddNew()
        ' A new group has no existing code, so the save form gets an empty parameter.
        Dim sSaveMode As String = ""
        ShowSaveForm(enmSaveMode.SM_ADDNEW, sSaveMode)
    End Sub

    Private Sub btnDataDel_Click(sender As Object, e As EventArgs) Handles btnDataDel.Click
        DataDelete()
    End Sub

    Private Sub frmItems_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2 adds, F3 edits, F4 deletes and F5 requeries, each by clicking the matching button, so
        ' a button disabled by InitControl also blocks its key.
        Select Case e.KeyCode

            Case Keys.F2
                Me.btnDataAdd.PerformClick()
            Case Keys.F3
                Me.btnDataEdit.PerformClick()
            Case Keys.F4
                Me.btnDataDel.PerformClick()
            Case Keys.F5
                Me.btnQuery.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Loading in Shown rather than in the constructor means the list is read after InitControl has
    ''' run in Load.
    ''' </summary>
    Private Sub frmItems_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Refresh_Sheet_MastAll()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitControl()
    End Sub
    Private Sub InitControl()
        ' Without the mnuBaseAuth right the form becomes read-only. The disabled Save button also
        ' switches off the unsaved-changes prompts in FormClosing and dgMast_RowEnter.
        If Not GetAuthUser("mnuBaseAuth", True) Then
            Me.btnDataAdd.Enabled = False
            Me.btnDataEdit.Enabled = False
            Me.btnDataDel.Enabled = False
            Me.btnSave.Enabled = False
            chkAllRead.Enabled = False
            chkAllWrite.Enabled = False
            chkAllAllow.Enabled = False
            dgDetail1.Columns("d_readauth").ReadOnly = True
            dgDetail1.Columns("d_writeauth").ReadOnly = True
            dgDetail2.Columns("d2_allow").ReadOnly = True
        End If

        InitGrid()

    End Sub

    Private Sub Refresh_Sheet_MastAll()

        Dim sQuery As String = mSELECT

        sQuery &= " WHERE code<>'000'"

        ' 정렬
        sQuery &= " ORDER BY a.code"

        ' Refills the whole master grid in code order, using the same "m_" column prefix as the
        ' single-row refresh.
        SqlToDataGrid(gDB, sQuery, dgMast, "m_")

        '
        If dgMast.CurrentRow IsNot Nothing Then
            Refresh_Sheet_Detail1(dgMast.CurrentRow.Index)
            Refresh_Sheet_Detail2(dgMast.CurrentRow.Index)
        End If

    End Sub


    '================================================================================
    ' 등록/수정/조회  폼 호출
    '================================================================================
    ' eSaveMode: 등록이냐 수정이냐
    Private Function ShowSaveForm(ByVal eSaveMode As AMS.enmSaveMode,
                                  ByVal sParam As String) As Boolean

        ' Using disposes the dialog once it closes, and OnSaved is routed to EventSavedRow. An OK
        ' result returns focus to the master grid and reports True.
        Using Frm As New frmAuthSave(eSaveMode, sParam)
            AddHandler Frm.OnSaved, AddressOf EventSavedRow
            If Frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                dgMast.Select()
                Return True
            End If
            Return False
        End Using


    End Function

    ''' <summary>
    ''' Fills the screen-permission grid for the group at rowIndexM with every "mnu%" authitem in
    ''' sortnum order. The LEFT JOIN to that group's auths rows brings back items the group lacks
    ''' with a null itemcode.
    ''' </summary>
    Private Sub Refresh_Sheet_Detail1(ByVal rowIndexM As Integer)
        Dim sQuery, sCode As String
        Dim sOldDivName As String = ""
        Dim aDataReader As DbDataReader = Nothing

        ' 리프레쉬를 스킵하거나 수행할 조건 함수... 
        sCode = dgMast.Item("m_code", rowIndexM).Value

        ' A row with no code value (Nothing) has nothing to load.
        If sCode Is Nothing Then Exit Sub

        'CHECK COND
        If dgDetail1.Tag = sCode Then Exit Sub

        ' The code is cached before the query, and this Tag later supplies grpcode for every
        ' statement that btnSave_Click builds for this grid.
        dgDetail1.Tag = sCode

        ' DB 작업
        sQuery = "SELECT i.code, i.divname, i.cdname, i.itemwrite, s.itemcode, s.writeauth"
        sQuery &= " FROM authitem AS i"

        sQuery &= " LEFT JOIN auths AS s ON i.code=s.itemcode AND s.grpcode='" & SqlText(sCode) & "'"

        sQuery &= " WHERE i.code LIKE 'mnu%'"

        sQuery &= " ORDER BY i.sortnum"

        If gDB.ExecuteReader(sQuery, aDataReader) Then
            ' 상세
            dgDetail1.Rows.Clear()

            ' The header checkboxes are reset after the rows are cleared, so their CheckedChanged
            ' handlers run over an empty grid and mark nothing dirty.
            chkAllRead.Checked = False
            chkAllWrite.Checked = False

            While aDataReader.Read
                Dim n As Integer = dgDetail1.Rows.Add

                dgDetail1.Item("d_code", n).Value = aDataReader("code")

                ' The division name appears only on the first row of each run, e.g. divnames A, A,
                ' B show as A, blank, B. This relies on the sortnum order being kept (see
                ' InitGrid).
                If n = 0 OrElse aDataReader("divname") <> sOldDivName Then
                    dgDetail1.Item("d_divname", n).Value = aDataReader("divname")
                    sOldDivName = aDataReader("divname")
                End If

                dgDetail1.Item("d_cdname", n).Value = aDataReader("cdname")

                ' A joined auths row means read access. Setting rowtag Value to "E" records that
                ' the row exists, so saving chooses UPDATE or DELETE rather than INSERT.
                If Not IsDBNull(aDataReader("itemcode")) Then
                    dgDetail1.Item("d_readauth", n).Value = CheckState.Checked
                    dgDetail1.Item("d_rowtag", n).Value = "E"
                End If

                ' Items with itemwrite = 0 cannot carry write access: the cell is locked and
                ' tagged "n/a", which chkAllWrite skips and dgDetail1_Paint shades gray.
                If aDataReader("itemwrite") = 0 Then
                    dgDetail1.Item("d_writeauth", n).ReadOnly = True
                    dgDetail1.Item("d_writeauth", n).Tag = "n/a"
                Else
                    ' Write is checked only when writeauth equals 1; a null or 0 leaves the cell
                    ' unset, which btnSave_Click reads as 0.
                    If Not IsDBNull(aDataReader("writeauth")) Then
                        If aDataReader("writeauth") = 1 Then
                            dgDetail1.Item("d_writeauth", n).Value = CheckState.Checked
                        End If
                    End If
                End If

            End While

            aDataReader.Close()

        End If

    End Sub

    ''' <summary>
    ''' Same loading and caching as Refresh_Sheet_Detail1, for "etc%" items, where the existence of
    ''' an auths row alone means allowed.
    ''' </summary>
    Private Sub Refresh_Sheet_Detail2(ByVal rowIndexM As Integer)
        Dim sQuery As String
        Dim sCode As String

        Dim aDataReader As DbDataReader = Nothing

        ' 리프레쉬를 스킵하거나 수행할 조건 함수... 
        sCode = dgMast.Item("m_code", rowIndexM).Value

        If sCode Is Nothing Then Exit Sub

        'CHECK COND
        If dgDetail2.Tag = sCode Then Exit Sub

        dgDetail2.Tag = sCode

        ' DB 작업
        sQuery = "SELECT i.code, i.cdname, s.itemcode"
        sQuery &= " FROM authitem AS i"

        sQuery &= " LEFT JOIN auths AS s ON i.code=s.itemcode AND s.grpcode='" & SqlText(sCode) & "'"

        sQuery &= " WHERE i.code LIKE 'etc%'"

        sQuery &= " ORDER BY i.sortnum"

        If gDB.ExecuteReader(sQuery, aDataReader) Then
            ' 상세
            dgDetail2.Rows.Clear()

            chkAllAllow.Checked = False

            While aDataReader.Read
                Dim n As Integer = dgDetail2.Rows.Add

                dgDetail2.Item("d2_code", n).Value = aDataReader("code")
                dgDetail2.Item("d2_cdname", n).Value = aDataReader("cdname")

                If Not IsDBNull(aDataReader("itemcode")) Then
                    dgDetail2.Item("d2_allow", n).Value = CheckState.Checked
                    dgDetail2.Item("d2_rowtag", n).Value = "E"
                End If

            End While

            aDataReader.Close()

        End If

    End Sub

    Private Sub dgMast_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMast.RowEnter
        Dim sNewCode As String = Convert.ToString(dgMast.Item("m_code", e.RowIndex).Value)
        ' The prompt appears only when moving to a different group while rows are dirty. It runs
        ' before the reload, so Yes saves while the detail Tags still hold the old group's code,
        ' and No lets the reload rebuild the rows, discarding the edits.
        If btnSave.Enabled AndAlso sNewCode <> "" AndAlso sNewCode <> Convert.ToString(dgDetail1.Tag) AndAlso HasUnsavedAuth() Then
            If MyYesNo("권한 변경사항이 저장되지 않았습니다." & vbCrLf & vbCrLf &
                       "지금 저장하시겠습니까?", "저장확인", False) = Windows.Forms.DialogResult.Yes Then btnSave.PerformClick()
        End If
        Refresh_Sheet_Detail1(e.RowIndex)
        Refresh_Sheet_Detail2(e.RowIndex)
    End Sub

    ' A rowtag cell carries two separate markers. Its Tag is "t" while the row has unsaved edits, and
    ' its Value is "E" when an auths row already exists for it.
    Private Function HasUnsavedAuth() As Boolean
        ' Returns at the first dirty row found in either grid.
        For Each drv As DataGridViewRow In dgDetail1.Rows
            If Convert.ToString(drv.Cells("d_rowtag").Tag) = "t" Then Return True
        Next
        For Each drv As DataGridViewRow In dgDetail2.Rows
            If Convert.ToString(drv.Cells("d2_rowtag").Tag) = "t" Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sorting and column reordering are turned off so the rows stay in the sortnum order that the
    ''' division-name blanking in Refresh_Sheet_Detail1 depends on.
    ''' </summary>
    Private Sub InitGrid()
        Dim col As DataGridViewColumn

        For Each col In dgDetail1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For Each col In dgDetail2.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        dgDetail1.AllowUserToOrderColumns = False
        dgDetail2.AllowUserToOrderColumns = False
    End Sub

    Private Sub btnDataEdit_Click(sender As Object, e As EventArgs) Handles btnDataEdit.Click
        DataEdit()

    End Sub

    Private Sub DataEdit()

        Dim drv As DataGridViewRow = dgMast.CurrentRow

        ' 선택된 Row가 있는지 확인
        If drv Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' Same administrator guard as DataDelete; the group's code is then handed to the save
        ' form.
        If drv.Cells("m_code").Value.ToString = "000" Then
            MyMsg("관리자 권한은 수정할 수 없습니다.", "")
            Exit Sub
        End If

        Dim sCode As String = drv.Cells("m_code").Value.ToString
        ShowSaveForm(enmSaveMode.SM_EDIT, sCode)

    End Sub

    Private Sub dgMast_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMast.CellDoubleClick
        ' Row index -1 is the column header, so double-clicks on the header are ignored.
        If e.RowIndex >= 0 Then
            btnDataEdit.PerformClick()
        End If
    End Sub

    Private Sub dgMast_KeyDown(sender As Object, e As KeyEventArgs) Handles dgMast.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Marking Enter as handled stops the grid from moving to the next row before the
                ' edit form opens.
                e.Handled = True
                btnDataEdit.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' On every repaint, shades the write cells tagged "n/a" light gray, inset by one pixel so the
    ''' grid lines still show.
    ''' </summary>
    Private Sub dgDetail1_Paint(sender As Object, e As PaintEventArgs) Handles dgDetail1.Paint
        Dim rect As Rectangle
        Dim idx As Integer = dgDetail1.Columns("d_writeauth").Index

        For i As Integer = 0 To dgDetail1.RowCount - 1
            If dgDetail1(idx, i).Tag = "n/a" Then
                rect = dgDetail1.GetCellDisplayRectangle(idx, i, True)
                e.Graphics.FillRectangle(Brushes.LightGray, rect.X + 1, rect.Y + 1, rect.Width - 2, rect.Height - 2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes each dirty row (rowtag Tag "t") of both grids to auths, for the group cached in that
    ''' grid's Tag. n counts the processed rows so that a save with nothing dirty reports no
    ''' changes.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim n As Integer = 0
        Dim iAllow As Integer
        Dim sQuery As String
        Dim iWrite As Integer

        ' 화면별 권한
        For Each drv As DataGridViewRow In dgDetail1.Rows
            ' The double negative means a row is processed only when its Tag equals "t".
            If Not drv.Cells("d_rowtag").Tag <> "t" Then
                n += 1

                ' CheckState.Checked is 1 and Unchecked is 0, and CInt of a never-set cell
                ' (Nothing) is 0, so the sum is 0 only when neither box is checked.
                iAllow = CInt(drv.Cells("d_readauth").Value)
                iWrite = CInt(drv.Cells("d_writeauth").Value)

                ' Both boxes off with an existing row deletes it. Otherwise, e.g. read 1 and write
                ' 0, a new row inserts writeauth 0 and an existing row updates writeauth to 0.
                If iAllow + iWrite = 0 Then
                    ' 사용불가
                    If drv.Cells("d_rowtag").Value = "E" Then
                        ' DELETE
                        sQuery = "DELETE FROM auths"

                        sQuery &= " WHERE grpcode = '" & SqlText(dgDetail1.Tag) & "'"
                        sQuery &= " AND itemcode = '" & SqlText(drv.Cells("d_code").Value) & "'"

                        ' A failed statement shows an error and stops the save. Rows already sent
                        ' stay written, while this row and the later ones keep their "t" Tag and
                        ' stay pending.
                        If gDB.ExecuteNonQuery(sQuery) <= 0 Then
                            MyMsg("자료를 저장 할 수 없습니다.", "")
                            Exit Sub
                        End If
                        ' Clearing "E" records that no auths row exists now, so a later re-check
                        ' inserts it again.
                        drv.Cells("d_rowtag").Value = ""
                    End If
                Else
                    ' A rowtag Value that was never set is Nothing, which VB compares equal to "",
                    ' so rows loaded without an auths row take the INSERT branch.
                    If drv.Cells("d_rowtag").Value = "" Then
                        ' INSERT
                        sQuery = "INSERT INTO auths (grpcode, itemcode, writeauth) VALUES ("
                        sQuery &= " '" & SqlText(dgDetail1.Tag) & "'"
                        sQuery &= ",'" & SqlText(drv.Cells("d_code").Value) & "'"
                        sQuery &= ", " & iWrite
                        sQuery &= ")"

                        If gDB.ExecuteNonQuery(sQuery) <= 0 Then
                            MyMsg("자료를 저장 할 수 없습니다.", "")
                            Exit Sub
                        End If
                        drv.Cells("d_rowtag").Value = "E"
                    Else
                        ' UPDATE
                        sQuery = "UPDATE auths SET"
                        sQuery &= " writeauth = " & iWrite
                        sQuery &= " WHERE grpcode = '" & SqlText(dgDetail1.Tag) & "'"
                        sQuery &= " AND itemcode = '" & SqlText(drv.Cells("d_code").Value) & "'"

                        ' Only a negative result counts as failure here, so an UPDATE that matches
                        ' zero rows lets the save continue.
                        If gDB.ExecuteNonQuery(sQuery) < 0 Then
                            MyMsg("자료를 저장 할 수 없습니다.", "")
                            Exit Sub
                        End If
                    End If
                End If

                ' Clearing the Tag marks the row as saved, so it is not written again and no
                ' longer triggers the unsaved prompts.
                drv.Cells("d_rowtag").Tag = ""
            End If
        Next

        ' 기타권한
        For Each drv As DataGridViewRow In dgDetail2.Rows
            If Not drv.Cells("d2_rowtag").Tag <> "t" Then
                n += 1

                ' An allowed row that already exists needs no statement, since these items store
                ' nothing beyond the row's existence.
                If CInt(drv.Cells("d2_allow").Value) = 0 Then
                    ' 사용불가

                    If drv.Cells("d2_rowtag").Value = "E" Then
                        ' DELETE
                        sQuery = "DELETE FROM auths"

                        sQuery &= " WHERE grpcode = '" & SqlText(dgDetail2.Tag) & "'"
                        sQuery &= " AND itemcode = '" & SqlText(drv.Cells("d2_code").Value) & "'"

                        If gDB.ExecuteNonQuery(sQuery) <= 0 Then
                            MyMsg("자료를 저장 할 수 없습니다.", "")
                            Exit Sub
                        End If
                        drv.Cells("d2_rowtag").Value = ""
                    End If
                Else
                    ' The INSERT omits writeauth for other items.
                    If drv.Cells("d2_rowtag").Value = "" Then
                        ' INSERT
                        sQuery = "INSERT INTO auths (grpcode, itemcode) VALUES ("
                        sQuery &= " '" & SqlText(dgDetail2.Tag) & "'"
                        sQuery &= ",'" & SqlText(drv.Cells("d2_code").Value) & "'"
                        sQuery &= ")"

                        If gDB.ExecuteNonQuery(sQuery) <= 0 Then
                            MyMsg("자료를 저장 할 수 없습니다.", "")
                            Exit Sub
                        End If
                        drv.Cells("d2_rowtag").Value = "E"
                    End If
                End If

                drv.Cells("d2_rowtag").Tag = ""
            End If
        Next

        ' n counts dirty rows processed, not rows actually changed in the database.
        If n = 0 Then
            MyMsg("수정된 내용이 없습니다.", "")
        Else
            MyFloatMsg("자료가 저장되었습니다.")
        End If

    End Sub

    ''' <summary>
    ''' Keeps write implying read for each clicked checkbox: clearing read clears write, and
    ''' checking write checks read. Clicks on other columns or on locked cells change nothing and
    ''' are not marked dirty.
    ''' </summary>
    Private Sub dgDetail1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetail1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If dgDetail1.Item(e.ColumnIndex, e.RowIndex).ReadOnly Then Exit Sub

        Select Case dgDetail1.Columns(e.ColumnIndex).Name
            Case "d_readauth"
                If dgDetail1.Item(e.ColumnIndex, e.RowIndex).Value = CheckState.Unchecked Then dgDetail1.Item("d_writeauth", e.RowIndex).Value = CheckState.Unchecked
            Case "d_writeauth"
                If dgDetail1.Item(e.ColumnIndex, e.RowIndex).Value = CheckState.Checked Then dgDetail1.Item("d_readauth", e.RowIndex).Value = CheckState.Checked

            Case Else
                Exit Sub
        End Select

        dgDetail1.Item("d_rowtag", e.RowIndex).Tag = "t"
    End Sub

    ''' <summary>
    ''' Commits a checkbox toggle at once, so Value already holds the new state when
    ''' dgDetail1_CellContentClick and btnSave_Click read it, instead of waiting for the cell to
    ''' lose focus.
    ''' </summary>
    Private Sub dgDetail_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgDetail1.CurrentCellDirtyStateChanged
        If dgDetail1.IsCurrentCellDirty Then
            dgDetail1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

End Class
