' Shows the depreciation codes in a grid and lets the user search, add, edit, delete and export
' them to Excel. On Load, InitControls applies the user's permission to the edit buttons and fills
' the search combos; on Shown, Refresh_Sheet_All fills the grid from the shared base query
' mSELECT. Add and edit open the modal frmDepreCodeSave through ShowSaveForm. Its OnSaved event
' calls EventSavedRow, which reloads only the saved row through Refresh_Sheet_Row. Function keys,
' Enter and double-click route through the buttons' PerformClick, so every path goes through the
' same handlers.
Imports mjDBLibBase.mjDBFunc
Imports mjCtlDataGridView.modDataGridView

Public Class frmDepreCodeMast

    ' 자료조회 SQL문
    Private mSELECT As String
    Private Const TBL_NAME As String = "depre_codes"     ' 테이블명
    ''' <summary>
    ''' Set from the form passed to EventSavedRow. ShowSaveForm disposes that form when its dialog
    ''' closes, so this reference is only meaningful during the save event.
    ''' </summary>
    Private mFrmSave As frmDepreCodeSave

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        mSELECT = "SELECT a.code, a.cdname, a.dep_type, c1.cdname AS dep_type_text"
        mSELECT &= ", a.dep_years, a.dec_round, c2.cdname AS dec_round_text, a.bigo"
        mSELECT &= " FROM depre_codes AS a"
        ' Because these are inner joins, a code whose dep_type or dec_round has no match in
        ' codebases under cdediv '003' or '004' never appears in the grid.
        mSELECT &= " INNER JOIN codebases AS c1 ON a.dep_type=c1.code AND c1.cdediv='003'"
        mSELECT &= " INNER JOIN codebases AS c2 ON a.dec_round=c2.code AND c2.cdediv='004'"

        CommFrmInit(Me, True)

        ' 그리드속성-기본스타일로 설정
        dgList.SetElvevanStyle()

    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' Any answer other than No goes ahead with the export.
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.No Then

            ' Excel counts as installed when the default value of its CurVer registry key can be
            ' read.
            Dim sExcel As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
            If sExcel Is Nothing Or sExcel = "" Then
                MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "")
                Exit Sub
            End If

            Me.dgList.ExportToExcel()

        End If
    End Sub

    Private Sub btnQuery_Click(sender As Object, e As EventArgs) Handles btnQuery.Click
        Refresh_Sheet_All()
    End Sub

    ''' <summary>
    ''' 자료저장후 행새로고침
    ''' </summary>
    Private Sub EventSavedRow(eSaveMode As enmSaveMode, frm As Form)
        mFrmSave = CType(frm, frmDepreCodeSave)

        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                '방금 저장된 행찾아서 표시
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, -1)
            Case enmSaveMode.SM_EDIT
                '현재선택행 새로고침
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, dgList.CurrentRow.Index)
        End Select

    End Sub

    ''' <summary>
    ''' 감가상각코드 삭제
    ''' </summary>
    Private Sub DataDelete()
        Dim dgvRow As DataGridViewRow
        dgvRow = dgList.CurrentRow
        If dgvRow Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        If MyYesNo("『" & dgvRow.Cells("cdname").Value & "』 " & "을(를) 정말로 삭제 하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then Exit Sub

        '감가상각코드중 사용중인것은 삭제 불가
        Dim sCode As String = dgvRow.Cells("code").Value
        ' If any assets row still references this code in dep_code, the delete stops here.
        If ExistForeignData("assets", "dep_code", sCode, False, "고정자산", True, "", False) Then Exit Sub

        Dim nCode As Long
        ' The code is parsed as a Long so that only a plain integer goes into the SQL text. A
        ' non-numeric code aborts with the same failure message as a failed delete.
        If Not Long.TryParse(Convert.ToString(dgvRow.Cells("code").Value), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, nCode) Then
            MyMsg("자료를 삭제 할 수 없습니다." + vbCrLf + "참조자료가 존재하거나, " + "삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If

        Dim strQuery As String
        strQuery = "delete from depre_codes"
        strQuery &= " where code = " & nCode.ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' Zero affected rows counts as failure, and the grid row is removed only after the
        ' database delete succeeds.
        If gDB.ExecuteNonQuery(strQuery) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." + vbCrLf + "참조자료가 존재하거나, " + "삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If
        dgList.Rows.Remove(dgvRow)

    End Sub

    ''' <summary>
    ''' 주어진 자료코드의 자료만 조회
    ''' </summary>
    ''' <param name="sCode"></param>
    ''' <remarks></remarks>
    Private Sub Refresh_Sheet_Row(sCode As String, Optional rowIndex As Integer = -1)

        Dim nCode As Long
        ' A code that is not an integer, such as an empty text box, leaves the grid unchanged
        ' without any message.
        If Not Long.TryParse(sCode, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, nCode) Then Exit Sub

        Dim strQuery As String = mSELECT
        strQuery &= " WHERE a.code = " & nCode.ToString(System.Globalization.CultureInfo.InvariantCulture)
        SqlToDataGrid(gDB, strQuery, dgList, rowIndex, "")

    End Sub


    Private Sub btnDataAdd_Click(sender As Object, e As EventArgs) Handles btnDataAdd.Click
        DataAddNew()
    End Sub

    ''' <summary>
    ''' 자료추가
    ''' </summary>
    Private Sub DataAddNew()
        ' A new record starts with no code, unlike DataEdit, which passes the selected row's code
        ' as the parameter.
        Dim sParam As String = ""
        sParam &= "" & "\;"      '입력초기값1

        ShowSaveForm(enmSaveMode.SM_ADDNEW, sParam)
    End Sub

    Private Sub btnDataEdit_Click(sender As Object, e As EventArgs) Handles btnDataEdit.Click
        DataEdit()
    End Sub

    ''' <summary>
    ''' 자료수정
    ''' </summary>
    Private Sub DataEdit()
        Dim dgvRow As DataGridViewRow
        dgvRow = dgList.CurrentRow
        If dgvRow Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' The save form receives the selected row's code as its parameter.
        Dim sParam As String = dgvRow.Cells("code").Value.ToString

        ShowSaveForm(enmSaveMode.SM_EDIT, sParam)
    End Sub

    Private Sub btnDataDel_Click(sender As Object, e As EventArgs) Handles btnDataDel.Click
        DataDelete()
    End Sub

    Private Sub frmItems_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Shortcuts go through PerformClick, which does nothing on a disabled button, so the
        ' permission checks in InitControls also block these keys.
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

    Private Sub frmItems_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Refresh_Sheet_All()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
        ' A double-click on the column header gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        btnDataEdit.PerformClick()
    End Sub

    Private Sub dgList_KeyDown(sender As Object, e As KeyEventArgs) Handles dgList.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' Marking the key handled stops the grid from moving to the next row before the
                ' edit opens.
                e.Handled = True
                btnDataEdit.PerformClick()
        End Select

    End Sub

    ''' <summary>
    ''' 컨트롤 초기화
    ''' </summary>
    Private Sub InitControls()
        '권한에 따른 버튼활성화
        If GetAuthUser("mnuDepreCode", True) = False Then
            btnDataAdd.Enabled = False
            btnDataEdit.Enabled = False
            btnDataDel.Enabled = False
        End If

        Dim arrHead As ArrayList
        arrHead = New ArrayList
        ' The search key values use the alias a, so the filter they produce fits the FROM clause
        ' in mSELECT.
        arrHead.Add(New mjLib.ValueDesc("a.code", "코드"))
        arrHead.Add(New mjLib.ValueDesc("a.cdname", "계정명"))
        arrHead.Add(New mjLib.ValueDesc("a.bigo", "비고"))
        BindFindKeyCombo(cmbFindKey, arrHead, 1)

        FillFindOP(cmbFindOP, 0)

    End Sub

    Private Sub frmCustomerMast_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitControls()

    End Sub

    ''' <summary>
    ''' 쿼리후 그리드자료 전체 다시읽음
    ''' </summary>
    Private Sub Refresh_Sheet_All()
        Dim strQuery As String = mSELECT

        '조회옵션에 따라 WHERE 조건생성
        If txtFind.Text <> "" Then
            ' The filter is wrapped in parentheses and added only when search text is entered;
            ' empty text lists every code.
            strQuery &= " WHERE (" & GetFilterSQL(cmbFindKey.SelectedValue, txtFind.Text, cmbFindOP.Text) & ")"
        End If

        strQuery &= " ORDER BY a.code"
        SqlToDataGrid(gDB, strQuery, dgList, "")

    End Sub

    ''' <summary>
    ''' 자료입력폼
    ''' </summary>
    ''' <param name="eSaveMode"></param>
    ''' <returns></returns>
    Private Function ShowSaveForm(eSaveMode As enmSaveMode, sParam As String) As Boolean
        ' A new save form, with its OnSaved handler, is created for each call, and Using disposes
        ' it once ShowDialog returns.
        Using frmSave As New frmDepreCodeSave(eSaveMode, sParam)
            AddHandler frmSave.OnSaved, AddressOf EventSavedRow
            If frmSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' After a successful save, focus returns to the grid so keyboard shortcuts keep
                ' working.
                dgList.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

#Region "FindText예"


    Private Sub txtFindText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFind.KeyPress
        ' Pressing Enter (character 13) in the search box runs the query instead of inserting a
        ' character.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnQuery.PerformClick()
        End If
    End Sub


#End Region

#Region "링크 버튼들"

    '감가상각관리로 이동
    Private Sub btnLink1_Click(sender As Object, e As EventArgs) Handles btnLink1.Click
        ' Each link button clicks a menu item on frmMain, so opening the target screen follows the
        ' same path as the menu.
        frmMain.mnuDepreManage.PerformClick()
    End Sub

    '감가상각명세서로 이동
    Private Sub btnLink2_Click(sender As Object, e As EventArgs) Handles btnLink2.Click
        frmMain.mnuDepreRpt10.PerformClick()
    End Sub

    '감가상각총괄표로 이동
    Private Sub btnLink3_Click(sender As Object, e As EventArgs) Handles btnLink3.Click
        frmMain.mnuDepreRpt20.PerformClick()
    End Sub

    '계정과목관리로 이동
    Private Sub btnLink4_Click(sender As Object, e As EventArgs) Handles btnLink4.Click
        frmMain.mnuDepreCode.PerformClick()
    End Sub

#End Region

End Class
