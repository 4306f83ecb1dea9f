' Lets the user search local_user rows joined to their department name, pick one row, and hand its
' code and username back to the caller. The constructor builds a base SELECT and registers
' searchable columns with a field-list dialog. Refresh_Sheet_All adds that dialog's WHERE clause
' and a sort, then binds the result into dgList. Choosing a row fills ResultText and closes the
' form with OK; this happens by button, double-click, Enter, or a single match in FindRecords. Add
' and edit open frmUserSave, whose OnSaved event reloads only the affected row through
' Refresh_Sheet_Row.
Imports mjLib.IMECls
Imports mjCtlDataGridView
Imports mjCtlDataGridView.modDataGridView

Public Class frmUserSel

    Const TBL_NAME = "local_user"

    Private mFrmSave As frmUserSave = Nothing

    Private mSELECT As String           'SELECT 쿼리문 객체 변수

    Private m_sResultText As String     '선택자료 반환 변수

    '필드검색기능 객체
    Private m_frmFldList As frmFindFields

    ''' <summary>
    ''' 전체 행 자료 가져오기
    ''' </summary>
    Private Sub Refresh_Sheet_All()

        Dim sSQL As String = mSELECT

        '필드검색조건 넣기
        If txtFind.Text <> "" Then
            ' The filter is added only when the search box has text and at least one field is
            ' ticked in the dialog; otherwise every joined row is loaded.
            If m_frmFldList.SelCount() > 0 Then
                sSQL &= " WHERE (" & m_frmFldList.GetSQL(txtFind.Text) & ")"
            End If
        End If

        'Sort
        sSQL &= " ORDER BY l.code"

        ' 컨트롤 바인드
        modDataGridView.SqlToDataGrid(gDB, sSQL, dgList, "")

    End Sub

    Private Sub SelectData()
        Dim gr As DataGridViewRow = dgList.CurrentRow   '현재 행

        ' The result is code, a vbNullChar, then username, so the two values can be split apart.
        ' For example, code 7 with name Kim gives "7" & Chr(0) & "Kim".
        If gr Is Nothing Then
            MessageBox.Show("자료 검색후 선택해 주세요.")
            Exit Sub
        End If

        '입력 완료되면 리턴문자열 설정
        m_sResultText = gr.Cells("code").Value.ToString() & vbNullChar & _
                        gr.Cells("username").Value.ToString()

        '종료
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '폼초기화
        mSELECT = "SELECT l.code, l.username, l.loginid, l.loginpwd, c.cdname AS depname"
        mSELECT += ", l.jobclass, l.telno1, l.hpno, l.email, l.bigo"
        mSELECT += " FROM local_user AS l"
        ' Because this is an INNER JOIN, a user whose deptcode has no matching codetree row never
        ' appears in any search or refresh.
        mSELECT += " INNER JOIN codetree AS c ON l.deptcode = c.code"

        CommFrmInit(Me, True)

        dgList.SetMijinStyle()

        '필드검색기능 초기화
        m_frmFldList = New frmFindFields(Me.Name)

        m_frmFldList.AddRow("코드", "l.code", "=", False)
        m_frmFldList.AddRow("사원명", "l.username", "*s*", True)
        m_frmFldList.AddRow("로그인 ID", "l.loginid", "=", False)
        m_frmFldList.AddRow("전화번호", "l.telno1", "*s", False)
        m_frmFldList.AddRow("휴대폰번호", "l.hpno", "*s", False)
        m_frmFldList.AddRow("이메일", "l.email", "s*", False)
        m_frmFldList.AddRow("비고", "l.bigo", "*s*", False)

        ' This is called after all fields are registered, so it acts on the complete list.
        m_frmFldList.ReadSetting()

    End Sub

    ''' <summary>
    ''' 레코드 수정 화면 표시
    ''' </summary>
    ''' <param name="eSaveMode"></param>
    ''' <param name="sParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode, _
                        ByVal sParam As String) As Boolean

        Dim frm As frmUserSave = _
            New frmUserSave(eSaveMode, sParam)
        '폼 이벤트 설정
        AddHandler frm.OnSaved, AddressOf EventSavedRow

        ' The Finally block disposes the dialog whether ShowDialog returns or throws. The result
        ' is True only on OK, and both callers ignore it.
        Try
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        Finally
            frm.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' 저장 후 발생되는 이벤트
    ''' </summary>
    ''' <param name="eSaveMode"></param>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As System.Windows.Forms.Form)
        mFrmSave = frm
        ' A new record is appended with row index -1. An edit overwrites the grid's current row,
        ' which relies on CurrentRow still being the row DataEdit opened.
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                Me.Refresh_Sheet_Row(mFrmSave.txtCode.Text, -1)
            Case enmSaveMode.SM_EDIT
                Me.Refresh_Sheet_Row(mFrmSave.txtCode.Text, Me.dgList.CurrentRow.Index)
        End Select
    End Sub

    Private Sub btnDataEdit_Click(sender As System.Object, e As System.EventArgs) _
            Handles btnDataEdit.Click

        Call DataEdit()

    End Sub

    ''' <summary>
    ''' Edit data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataEdit()

        Dim gr As DataGridViewRow = Me.dgList.CurrentRow

        If gr Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        Dim sCode As String = gr.Cells("code").Value.ToString()

        Me.ShowSaveForm(enmSaveMode.SM_EDIT, sCode)

    End Sub

    Private Sub frmCustomerSel_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed

        If Not m_frmFldList Is Nothing Then
            ' The field dialog is created once and reused by every search, so it is released only
            ' when this form closes.
            m_frmFldList.Dispose()
        End If

    End Sub

    Private Sub frmCustomerSel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F2
                Me.btnDataAdd.PerformClick()
            Case Keys.F3
                Me.btnDataEdit.PerformClick()
        End Select

    End Sub

    Private Sub btnShowFindFld_Click(sender As System.Object, e As System.EventArgs) _
        Handles btnShowFindFld.Click

        ' Places the field dialog at the search box's position in screen coordinates.
        m_frmFldList.Location = Me.txtFind.Parent.PointToScreen(Me.txtFind.Location)
        m_frmFldList.ShowDialog()

    End Sub

    Public ReadOnly Property ResultText As String

        Get
            Return m_sResultText
        End Get

    End Property


    ' 행자료 가져오기
    Private Sub Refresh_Sheet_Row(sCode As String, _
                                  Optional ByVal rowIndex As Integer = -1)

        Dim sSQL As String = mSELECT
        ' Single quotes in the code are doubled so the value stays inside the SQL string literal.
        sSQL += " WHERE l.code = '" & Replace(sCode, "'", "''") & "'"

        ' rowIndex tells the binder which grid row to replace, or -1 to add a row.
        mjCtlDataGridView.modDataGridView.SqlToDataGrid(gDB, sSQL, dgList, rowIndex, "")

    End Sub

    Private Sub txtFind_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles txtFind.KeyDown

        If e.KeyCode = Keys.Return Then
            e.SuppressKeyPress = True
            Call Refresh_Sheet_All()
            ' Focus moves to the grid so a following Enter selects the current row.
            If dgList.RowCount > 0 Then
                dgList.Select()
            Else
                modCommon.MyMsg("검색된 자료가 없습니다.", "")
                Exit Sub
            End If

        End If

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) _
        Handles btnClose.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) _
        Handles btnSelect.Click

        Call SelectData()

    End Sub

    Private Sub dgList_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgList.CellDoubleClick
        ' RowIndex is -1 for the column header row, so double-clicking a header does not select
        ' anything.
        If e.RowIndex >= 0 Then
            SelectData()
        End If
    End Sub

    Private Sub dgList_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles dgList.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                e.SuppressKeyPress = True
                SelectData()
        End Select
    End Sub

    '찾은 자료수 리턴
    Public Function FindRecords(ByVal sFWord As String) As Long

        ' With exactly one match, the row is chosen at once and the form closes with OK. With zero
        ' or several matches, the count is returned and the form stays open for the caller.
        txtFind.Text = sFWord
        Call Refresh_Sheet_All()
        FindRecords = dgList.RowCount()
        If FindRecords = 1 Then
            SelectData()
        End If

    End Function

    Private Sub btnDataAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnDataAdd.Click

        Call DataAddNew()

    End Sub

    ''' <summary>
    ''' New data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataAddNew()

        Dim sParam As String = ""

        Me.ShowSaveForm(enmSaveMode.SM_ADDNEW, sParam)

    End Sub

    Private Sub frmUserSel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '권한부여
        If GetAuthUser("mnuBaseUser", True) = False Then
            ' Without mnuBaseUser permission, adding and editing are blocked. The F2 and F3
            ' shortcuts are blocked too, because PerformClick does nothing on a disabled button.
            btnDataAdd.Enabled = False
            btnDataEdit.Enabled = False
        End If

    End Sub
End Class
