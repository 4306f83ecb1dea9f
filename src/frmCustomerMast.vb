' Maintains the customer table through a grid-based master form: it loads rows with a shared base
' SELECT, optionally filtered by a chosen column and operator, and opens a modal save form for
' adding or editing. After a save, the save form raises OnSaved and only the affected record is
' re-read into the grid, not the whole list. Deletes run directly against the database and remove
' the grid row only when at least one row was deleted. Function keys and Enter are routed through
' the buttons' PerformClick, so buttons disabled for lack of permission also block their
' shortcuts.
Imports mjDBLibBase.mjDBFunc
Imports mjCtlDataGridView.modDataGridView
Imports mjCtlDataGridView
Imports mjLib
Imports System.Data

Public Class frmCustomerMast

    ''' <summary>
    ''' Base query without WHERE or ORDER BY, built once in the constructor so each refresh can
    ''' append its own clauses.
    ''' </summary>
    Private mSELECT As String

    Private Const TBL_NAME As String = "customer"

    Private mFrmSave As frmCustomerSave

    'UDT_BEGIN----------------------------------
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Excel's registered current-version key under HKEY_CLASSES_ROOT is the install check;
        ' with no value, the export is abandoned.
        Dim regvalue As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If (regvalue Is Nothing Or regvalue = "") Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "")
            Return
        End If

        dgList.ExportToExcel()
    End Sub
    Private Sub btnQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Refresh_Sheet_All()
    End Sub
    ''' <summary>
    ''' Handler for the save form's OnSaved event. The edit case reloads into the grid's current
    ''' row, so it relies on the current row not changing while the modal save form is open.
    ''' </summary>
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As Form)
        mFrmSave = frm
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                ' A new record has no grid row yet, so -1 is passed instead of a row index.
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, -1)
            Case enmSaveMode.SM_EDIT
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, dgList.CurrentRow.Index)
        End Select
    End Sub
    Private Sub DataDelete()
        Dim gr As DataGridViewRow = dgList.CurrentRow
        If gr Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If
        ' The company name is shown in the confirmation, but the delete itself is keyed by code.
        If modCommon.MyYesNo("『" & gr.Cells("compname").Value & "』 " & "을(를) 정말로 삭제 하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim sSQL As String
        sSQL = "delete from customer"
        ' Single quotes are doubled to stay inside the SQL literal, so code O'K becomes 'O''K'.
        sSQL += " where code = '" & Replace(gr.Cells("code").Value & "", "'", "''") & "'"

        ' Zero affected rows is treated like an error, so the grid row is kept whenever nothing
        ' was deleted in the database.
        If gDB.ExecuteNonQuery(sSQL) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If
        dgList.Rows.Remove(gr)
    End Sub
    ''' <summary>
    ''' Re-reads one customer by code with the same column list as the full refresh, so the grid
    ''' columns match.
    ''' </summary>
    Private Sub Refresh_Sheet_Row(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
        Dim sSQL As String = mSELECT
        sSQL += " WHERE code = '" & Replace(sCode & "", "'", "''") & "'"
        SqlToDataGrid(gDB, sSQL, dgList, rowIndex, "")
    End Sub
    Private Sub btnDataAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataAdd.Click
        DataAddNew()
    End Sub
    Private Sub DataAddNew()
        Dim r As String = ""
        ' Add mode receives the fixed parameter string backslash-semicolon rather than a customer
        ' code.
        r = r & "\" & ";"
        ShowSaveForm(enmSaveMode.SM_ADDNEW, r)
    End Sub
    Private Sub btnDataEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataEdit.Click
        DataEdit()
    End Sub
    Private Sub DataEdit()
        Dim gr As DataGridViewRow = dgList.CurrentRow
        If gr Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        Dim sParam As String
        ' Edit mode passes only the row's code, and the save form is given just that key.
        sParam = gr.Cells("code").Value.ToString

        ShowSaveForm(enmSaveMode.SM_EDIT, sParam)
    End Sub
    Private Sub btnDataDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataDel.Click
        DataDelete()
    End Sub
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnDataAdd.PerformClick()
            Case Keys.F3
                btnDataEdit.PerformClick()
            Case Keys.F4
                btnDataDel.PerformClick()
            Case Keys.F5
                btnQuery.PerformClick()
            Case Keys.F8
                btnExcel.PerformClick()
        End Select
    End Sub
    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Refresh_Sheet_All()
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
        ' A negative row index means the header was double-clicked, which must not open an edit.
        If e.RowIndex < 0 Then Exit Sub
        btnDataEdit.PerformClick()
    End Sub
    Private Sub dgList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgList.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Marking Enter handled stops the grid from moving to the next row, so the edit
                ' opens for the row the user was on.
                e.Handled = True
                btnDataEdit.PerformClick()
        End Select
    End Sub
    'MAIN_BEGIN-------------------------------------------
    Private Sub frmCustomerMast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without permission for this menu, add, edit and delete are disabled, and PerformClick on
        ' a disabled button does nothing.
        If GetAuthUser("mnuBaseCustomer", True) = False Then
            btnDataAdd.Enabled = False
            btnDataEdit.Enabled = False
            btnDataDel.Enabled = False
        End If

        Dim arr_FindKey As New ArrayList()
        ' Each search key is a column name from the base SELECT, paired with its display label.
        arr_FindKey.Add(New ValueDesc("code", "코드"))
        arr_FindKey.Add(New ValueDesc("compname", "업체명"))
        arr_FindKey.Add(New ValueDesc("ceoname", "대표자"))
        arr_FindKey.Add(New ValueDesc("compsn", "사업.주민번호"))
        arr_FindKey.Add(New ValueDesc("telno1", "전화번호"))
        arr_FindKey.Add(New ValueDesc("hpno", "휴대폰번호"))
        arr_FindKey.Add(New ValueDesc("fax", "팩스번호"))
        arr_FindKey.Add(New ValueDesc("addr", "주소"))
        arr_FindKey.Add(New ValueDesc("email", "이메일"))
        arr_FindKey.Add(New ValueDesc("bigo", "메모/계좌"))
        BindFindKeyCombo(cmbFindKey, arr_FindKey, 1)
        FillFindOP(cmbFindOP, 0)
    End Sub
    Private Sub Refresh_Sheet_All()
        Dim sSQL As String = mSELECT
        ' An empty search box lists every customer, and any filter is wrapped in parentheses
        ' before ORDER BY is appended.
        If txtFind.Text <> "" Then
            sSQL += " WHERE (" & GetFilterSQL(cmbFindKey.SelectedValue, txtFind.Text, cmbFindOP.Text) & ")"
        End If
        sSQL += " ORDER BY code"

        SqlToDataGrid(gDB, sSQL, dgList, "")

    End Sub
    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode, ByVal sParam As String) As Boolean
        ' The handler is attached to each new save form instance, and Using disposes the form
        ' after the dialog closes.
        Using frm As New frmCustomerSave(eSaveMode, sParam)
            AddHandler frm.OnSaved, AddressOf EventSavedRow
            ' Only an OK result returns True and puts focus back on the grid.
            If frm.ShowDialog(Me) <> DialogResult.OK Then
                Return False
            End If
            dgList.Select()
        End Using
        Return True
    End Function

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        mSELECT = "SELECT code, compname, ceoname, compsn, telno1"
        mSELECT += ", fax, hpno, charge, zipcode, addr"
        mSELECT += ", email, bigo"
        mSELECT += " FROM customer"

        ' Common form setup runs after the base query is built and before the grid style is
        ' applied.
        CommFrmInit(Me, True)

        dgList.SetMijinStyle()
    End Sub

#Region "txtFind_KeyPress"
    Private Sub txtFindText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtFind.KeyPress
        ' Enter in the search box runs the query, and the keystroke is marked handled so the text
        ' box does not act on it.
        If e.KeyChar = vbCr Then
            e.Handled = True
            btnQuery.PerformClick()
        End If
    End Sub
#End Region


    Private Sub dgList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellContentClick

    End Sub
End Class
