''' <summary>
''' Lists the rows of local_user with their department names from codetree in dgList, and lets the
''' user filter, add, edit, delete and export them to Excel. The constructor builds mSELECT once,
''' and both refresh methods extend it: Refresh_Sheet_All reloads the whole grid, while
''' Refresh_Sheet_Row reloads one user by code. Add and edit open frmUserSave modally through
''' ShowSaveForm, whose OnSaved event comes back into EventSavedRow to refresh just the saved row.
''' Delete runs its own SQL and removes the grid row only when the database reports success.
''' Function keys, Enter and double-click all go through the buttons' PerformClick, so a disabled
''' button also blocks its shortcut.
''' </summary>
Public Class frmUserMast
    ''' <summary>
    ''' Base query with no WHERE or ORDER BY, because both refresh methods append those clauses to
    ''' it.
    ''' </summary>
    Private mSELECT As String
    Private Const TBL_NAME As String = "local_user"

    ''' <summary>
    ''' The save form last reported through OnSaved; its txtCode supplies the code of the row to
    ''' reload.
    ''' </summary>
    Private mFrmSave As frmUserSave

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The CurVer value is used only as an install check; when it is missing or empty, the
        ' export stops before touching the grid.
        Dim xlVal As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If xlVal Is Nothing Or xlVal = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & Chr(13) & Chr(10) & "설치 후 진행바랍니다.", "")
            Exit Sub
        End If

        dgList.ExportToExcel()
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Call Refresh_Sheet_All()
    End Sub

    ''' <summary>
    ''' Runs while the save dialog is still open, before ShowSaveForm disposes it. A new row passes
    ''' no index, so the default -1 is used; an edit passes the current row's index so that row is
    ''' reloaded in place.
    ''' </summary>
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As Form)
        mFrmSave = frm
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                Call Refresh_Sheet_Row(mFrmSave.txtCode.Text)
            Case enmSaveMode.SM_EDIT
                Call Refresh_Sheet_Row(mFrmSave.txtCode.Text, dgList.CurrentRow.Index)
        End Select
    End Sub

    Private Sub DataDelete()
        Dim row As DataGridViewRow = dgList.CurrentRow
        If row Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        Else
            ' Only the exact value ADMIN is protected; the comparison is case-sensitive.
            If row.Cells("loginid").Value = "ADMIN" Then
                MyMsg("관리자는 삭제할 수 없습니다.", "")
                Exit Sub
            End If

            If MyYesNo("『" & row.Cells("username").Value & "』" & " 을(를) 정말로 삭제 하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                'Delete Process
                Dim strSQL As String = "delete from " & TBL_NAME
                ' Single quotes are doubled before quoting, so a code of A'1 becomes 'A''1'.
                strSQL = strSQL & " where code = '" & Replace(Convert.ToString(row.Cells("code").Value), "'", "''") & "'"

                ' Zero affected rows is treated as a failure too, and in that case the grid row is
                ' left in place.
                If gDB.ExecuteNonQuery(strSQL) <= 0 Then
                    MyMsg("자료를 삭제 할 수 없습니다." & vbCr & vbLf & _
                              "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
                    Exit Sub
                End If

                ' The row is removed locally instead of re-querying, so the other rows keep their
                ' order and selection.
                dgList.Rows.Remove(row)
            End If
        End If
    End Sub

    Private Sub Refresh_Sheet_Row(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
        Dim strSQL As String = Me.mSELECT
        ' Filters on the primary code, so at most the one saved user is returned.
        strSQL = strSQL & " WHERE l.code = '" & Replace(sCode, "'", "''") & "'"

        Call SqlToDataGrid(gDB, strSQL, dgList, rowIndex, "")
    End Sub

    Private Sub btnDataAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataAdd.Click
        Call DataAddNew()
    End Sub

    Private Sub DataAddNew()
        ' Add mode starts with an empty code, since the record does not exist yet.
        Dim strCode As String = ""
        Call ShowSaveForm(enmSaveMode.SM_ADDNEW, strCode)
    End Sub

    Private Sub btnDataEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataEdit.Click
        Call DataEdit()
    End Sub

    Private Sub DataEdit()
        Dim row As DataGridViewRow = dgList.CurrentRow
        If row Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        Else
            Dim sCode As String = row.Cells("code").Value.ToString

            Call ShowSaveForm(enmSaveMode.SM_EDIT, sCode)
        End If
    End Sub

    Private Sub btnDataDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataDel.Click
        Call DataDelete()
    End Sub

    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Call btnDataAdd.PerformClick()
            Case Keys.F3
                Call btnDataEdit.PerformClick()
            Case Keys.F4
                Call btnDataDel.PerformClick()
            Case Keys.F5
                Call btnQuery.PerformClick()
            Case Keys.F8
                Call btnExcel.PerformClick()
            Case Else

        End Select
    End Sub

    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Call Refresh_Sheet_All()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Call Me.Close()
    End Sub

    Private Sub dgList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
        ' A double-click on the column header has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub

        Call btnDataEdit.PerformClick()
    End Sub

    Private Sub dgList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgList.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Marking the key handled stops the grid from moving to the next row before the
                ' edit form opens.
                e.Handled = True

                Call btnDataEdit.PerformClick()
        End Select
    End Sub

    Private Sub InitControls()
        ' Without the mnuBaseUser permission all three edit buttons are disabled, and this also
        ' covers F2–F4, Enter and double-click.
        If Not GetAuthUser("mnuBaseUser", True) Then
            btnDataAdd.Enabled = False
            btnDataEdit.Enabled = False
            btnDataDel.Enabled = False
        End If

        Dim arr As New ArrayList
        ' Each entry pairs a SQL column expression with its label; the selected expression is what
        ' GetFilterSQL receives.
        arr.Add(New ValueDesc("l.code", "코드"))
        arr.Add(New ValueDesc("l.username", "사원명"))
        arr.Add(New ValueDesc("l.loginid", "로그인 ID"))
        arr.Add(New ValueDesc("c.cdname", "부서"))
        arr.Add(New ValueDesc("l.authcode", "권한코드"))
        arr.Add(New ValueDesc("l.telno1", "전화번호"))
        arr.Add(New ValueDesc("l.hpno", "휴대폰번호"))
        arr.Add(New ValueDesc("l.email", "이메일"))

        Call BindFindKeyCombo(cmbFindKey, arr, 1)
        Call FillFindOP(cmbFindOP, 0)

    End Sub

    Private Sub frmCustomerMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitControls()
    End Sub

    Private Sub Refresh_Sheet_All()
        Dim strSQL As String = Me.mSELECT
        ' An empty search box skips the WHERE clause, so every user is listed, ordered by code.
        If Me.txtFind.Text <> "" Then
            strSQL = strSQL & " WHERE (" & GetFilterSQL(cmbFindKey.SelectedValue, txtFind.Text, cmbFindOP.Text) & ")"
        End If

        strSQL = strSQL & " ORDER BY l.code"
        Call SqlToDataGrid(gDB, strSQL, dgList, "")
    End Sub

    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode, ByVal sParam As String) As Boolean
        Dim frm As New frmUserSave(eSaveMode, sParam)
        ' The handler is attached before ShowDialog so that saves made during the dialog update
        ' the grid.
        AddHandler frm.OnSaved, AddressOf EventSavedRow
        Dim ret = frm.ShowDialog(Me)
        frm.Dispose()
        ' Only an OK result returns True; the callers here ignore the return value.
        If ret = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        mSELECT = "SELECT l.code, l.username, l.loginid, l.loginpwd, c.cdname AS depname"
        mSELECT &= ", l.jobclass, l.telno1, l.hpno, l.email, l.bigo, l.authcode"
        mSELECT &= " FROM local_user AS l"
        ' Because of the INNER JOIN, a user whose deptcode has no codetree match is not listed.
        mSELECT &= " INNER JOIN codetree AS c ON l.deptcode = c.code"

        ' Runs after InitializeComponent, because it works on controls that must already exist.
        Call CommFrmInit(Me, True)
        Call dgList.SetElvevanStyle()
    End Sub

    Private Sub txtFindText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Handled keeps the Enter character out of the text box while the query runs.
            e.Handled = True
            Call btnQuery.PerformClick()
        End If
    End Sub

End Class
