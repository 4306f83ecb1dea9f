' A customer picker dialog. A typed keyword and the chosen search fields become a WHERE clause on
' a shared customer SELECT, and the grid reloads ordered by code. Choosing a row by button,
' double-click or Enter stores the code and company name as the result and closes with OK. Add and
' edit open a save dialog whose saved event reloads only the affected row. FindRecords runs the
' same search from code and picks the row at once when exactly one matches.
Imports mjCtlDataGridView.modDataGridView

Public Class frmCustomerSel
    Private Const TBL_NAME As String = "customer"

    Private mFrmSave As frmCustomerSave
    ''' <summary>
    ''' Shared column list for both the full reload and the single-row reload, so a refreshed row
    ''' has the same columns as the rest of the grid.
    ''' </summary>
    Private mSELECT As String	' SELECT문
    Private m_sResultText As String
    ''' <summary>
    ''' Search-field dialog kept for the life of this form and disposed on FormClosed, since
    ''' ShowDialog does not dispose it when it closes.
    ''' </summary>
    Private m_frmFldList As frmFindFields

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        mSELECT = "SELECT code, compname, ceoname, compsn, telno1"
        mSELECT += ", fax, hpno, charge, zipcode, addr"
        mSELECT += ", email, bigo"
        mSELECT += " FROM customer"

        modMain.CommFrmInit(Me, True)
        dgList.SetMijinStyle(CType(0, mjCtlDataGridView.mjDataGridView.enGridStyle))

        ' Each AddRow gives a label, a column, a match pattern and a default-selected flag, and
        ' ReadSetting is called only after every row has been added.
        m_frmFldList = New frmFindFields(Me.Name)
        m_frmFldList.AddRow("코드", "code", "=", False)
        m_frmFldList.AddRow("업체명", "compname", "*s*", True)
        m_frmFldList.AddRow("대표자", "ceoname", "=", False)
        m_frmFldList.AddRow("사업.주민번호", "compsn", "=", False)
        m_frmFldList.AddRow("전화번호", "telno1", "*s", False)
        m_frmFldList.AddRow("휴대폰번호", "hpno", "*s", False)
        m_frmFldList.AddRow("팩스번호", "fax", "*s", False)
        m_frmFldList.AddRow("담당자명", "charge", "=", False)
        m_frmFldList.AddRow("주소", "addr", "*s*", False)
        m_frmFldList.AddRow("이메일", "email", "s*", False)
        m_frmFldList.AddRow("비고", "bigo", "*s*", False)
        m_frmFldList.ReadSetting()
    End Sub

    '< datagrid 의 자료를 다시 load 함
    Private Sub Refresh_Sheet_All()
        Dim sSQL As String

        sSQL = mSELECT
        ' An empty keyword, or no selected search field, loads every customer with no filter.
        If txtFind.Text <> "" AndAlso m_frmFldList.SelCount > 0 Then
            sSQL &= " WHERE (" & m_frmFldList.GetSQL(txtFind.Text) & ")"
        End If
        sSQL &= " ORDER BY code"

        SqlToDataGrid(gDB, sSQL, dgList, "")
    End Sub

    Private Sub SelectData()
        Dim row As DataGridViewRow = dgList.CurrentRow
        ' CurrentRow is Nothing when the grid is empty, so selection is refused until a search has
        ' returned rows.
        If row Is Nothing Then
            MessageBox.Show("자료 검색후 선택해 주세요.")
            Exit Sub
        End If

        '< return 할 ResultText 를 구성
        m_sResultText = row.Cells("code").Value.ToString & Chr(0) & _
                        row.Cells("compname").Value.ToString

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode _
                            , ByVal sParam As String) As Boolean
        Using frm As New frmCustomerSave(eSaveMode, sParam)
            ' The handler is attached before ShowDialog so that saves made while the modal dialog
            ' is open refresh this grid, and Using disposes the dialog afterward.
            AddHandler frm.OnSaved, AddressOf EventSavedRow
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                dgList.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    '< 업체 정보 저장후 event
    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode _
                        , ByVal frm As Form)
        Dim iSelIdx As Integer

        mFrmSave = CType(frm, frmCustomerSave)
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                '< sheet 에 추가
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, -1)

            Case enmSaveMode.SM_EDIT
                ' The edited row is overwritten at the current row's index, so the row selected
                ' when DataEdit ran must still be current when the save event fires.
                iSelIdx = dgList.CurrentRow.Index
                '< sheet 의 기존자료를 수정
                Refresh_Sheet_Row(mFrmSave.txtCode.Text, iSelIdx)

        End Select
    End Sub

    Private Sub btnDataEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataEdit.Click
        DataEdit()
    End Sub

    Private Sub DataEdit()
        Dim selRow As DataGridViewRow
        Dim sCode As String
        Dim sPara As String

        selRow = dgList.CurrentRow
        If selRow Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If
        sCode = selRow.Cells("code").Value.ToString

        '< edit mode
        sPara = sCode
        ShowSaveForm(enmSaveMode.SM_EDIT, sPara)
    End Sub

    Private Sub frmCustomerSel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If m_frmFldList IsNot Nothing Then m_frmFldList.Dispose()
    End Sub

    Private Sub frmCustomerSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnDataAdd.PerformClick()
            Case Keys.F3
                btnDataEdit.PerformClick()
        End Select
    End Sub

    Private Sub btnShowFindFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFindFld.Click
        ' The field list opens at the search box's screen position, converted through the box's
        ' parent because Location is relative to that parent.
        m_frmFldList.Location = txtFind.Parent.PointToScreen(txtFind.Location)
        m_frmFldList.ShowDialog()
    End Sub

    Public ReadOnly Property ResultText() As String
        Get
            Return m_sResultText
        End Get
    End Property

    '< datagrid 의 한 행을 다시 load 함
    Private Sub Refresh_Sheet_Row(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
        Dim sSQL As String

        sSQL = mSELECT
        ' Single quotes are doubled, so O'Neil becomes 'O''Neil' in the SQL.
        sSQL &= " WHERE code = '" & Replace(sCode, "'", "''") & "'"

        ' Per the save handler, rowIndex -1 adds the row to the sheet and any other index replaces
        ' the existing row at that position.
        SqlToDataGrid(gDB, sSQL, dgList, rowIndex, "")
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps Enter from reaching the text box after the search runs.
            e.SuppressKeyPress = True
            Refresh_Sheet_All()
            If dgList.RowCount > 0 Then
                dgList.Select()
            Else
                MyMsg("검색된 자료가 없습니다.", "")
            End If
        End If
    End Sub

    '< 닫기
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectData()
    End Sub

    Private Sub dgList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
        If e.RowIndex >= 0 Then SelectData()
    End Sub

    Private Sub dgList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgList.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Suppressing Enter stops the grid from moving to the next row, so SelectData
                ' takes the row the user pressed Enter on.
                e.SuppressKeyPress = True
                SelectData()
        End Select
    End Sub

    '< 입력된 keyword 로 자료를 검색하여
    '< 검색건수 return
    Public Function FindRecords(ByVal sFWord As String) As Long
        txtFind.Text = sFWord
        Refresh_Sheet_All()
        FindRecords = dgList.RowCount

        ' With one match SelectData sets OK and closes the form, while zero or several matches
        ' leave the form open for the user.
        If FindRecords = 1 Then '< 검색된건이 1건 이면 바로 선택
            SelectData()
        End If
    End Function

    Private Sub btnDataAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataAdd.Click
        DataAddNew()
    End Sub

    Private Sub DataAddNew()
        Dim sPara As String = ""

        sPara &= "\;"
        ShowSaveForm(enmSaveMode.SM_ADDNEW, sPara)
    End Sub

    Private Sub frmCustomerSel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without rights the add and edit buttons are disabled, and F2/F3 PerformClick then does
        ' nothing, because a disabled button raises no click.
        If Not GetAuthUser("mnuBaseCustomer", True) Then
            btnDataAdd.Enabled = False
            btnDataEdit.Enabled = False
        End If
    End Sub
End Class
