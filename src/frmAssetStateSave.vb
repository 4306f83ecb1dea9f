'대여/수리 저장화면 공통 (등록시 사용상태 변경, 반납/완료시 [사용]으로 복귀)
Public MustInherit Class frmAssetStateSave
    Inherits Form

#Region "변수정의"
    '파라메터를 사용할 경우 아래와 같이 순서를 선언
    Private Enum eParamIn
        ''' <summary>
        ''' These are positions in the "\;"-separated parameter string. For "12\;345\;E", Code is
        ''' "12", AssetCode is "345" and Section is "E".
        ''' </summary>
        Code = 0
        AssetCode = 1
        Section = 2     '수정시 "S" 등록내용 수정, "E" 반납/완료 처리
    End Enum

    '저장후 발생 Event 처리 (iChangedStateCode < 0 : 사용상태 변경없음)
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form, ByVal iChangedStateCode As Integer, ByVal sChangedStateName As String)
    ''' <summary>
    ''' Raised only after a successful insert or update, before the form closes. iChangedStateCode
    ''' is -1 when the asset's status was not moved.
    ''' </summary>
    Friend Event OnSaved As SavedEventHandler

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents fbCust As ucFindBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEndBigo As mjCtlTextBox.mjTextBox

    Friend mFormData As modMain_define.StructFormData
    ''' <summary>
    ''' Set from the parameters in Init, then overwritten by the loaded row's asetcode in edit mode.
    ''' </summary>
    Protected m_sAssetCode As String = ""
    ''' <summary>
    ''' True only for an edit whose section is "E". It decides which inputs are enabled, which
    ''' columns UpdateRow writes, and whether IsValid runs.
    ''' </summary>
    Protected m_bEnd As Boolean
    Protected m_sTable As String
    ''' <summary>
    ''' The status an open record puts the asset in. It is set on insert and returned to use when
    ''' the asset's last open record is closed.
    ''' </summary>
    Private m_eState As enmAssetStatType
    Private m_sAddTitle, m_sEndTitle As String
#End Region

    '생성자에서 InitializeComponent 다음에 호출
    Friend Sub Init(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String, ByVal sTable As String, ByVal eState As enmAssetStatType, ByVal sAddTitle As String, ByVal sEndTitle As String)
        modMain.CommFrmInit(Me, True)

        m_sTable = sTable
        m_eState = eState
        m_sAddTitle = sAddTitle
        m_sEndTitle = sEndTitle
        mFormData.SaveMode = eSaveMode
        '파라메터 목록과 순서 정확히 알아야 함.
        mFormData.InParam = Split(sParam, "\;")
        ' Index 1 is read in every mode, so even a new record needs at least two parameters.
        ' Thanks to AndAlso, Section is read only in edit mode.
        m_sAssetCode = mFormData.InParam(eParamIn.AssetCode)
        m_bEnd = (eSaveMode = modMain_define.enmSaveMode.SM_EDIT AndAlso mFormData.InParam(eParamIn.Section) = "E")

        '등록 항목은 신규/수정, 반납/완료 항목은 반납/완료 처리에서만 입력
        dtpDate.Enabled = Not m_bEnd
        txtBigo.Enabled = Not m_bEnd
        dtpEndDate.Enabled = m_bEnd
        txtEndBigo.Enabled = m_bEnd
    End Sub

    '화면 종류별: 추가 항목 표시, 입력 확인, 자료추가/수정 (처리 건수 반환)
    Protected MustOverride Sub ShowRow(ByVal dr As DataRow)
    Protected MustOverride Function IsValid() As Boolean
    Protected MustOverride Function InsertRow() As Integer
    Protected MustOverride Function UpdateRow() As Integer

    Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                Me.Text = Me.Text & " - " & m_sAddTitle & vbTab

            Case modMain_define.enmSaveMode.SM_EDIT
                Me.Text = Me.Text & " - " & If(m_bEnd, m_sEndTitle, "『수정』") & vbTab
                ' 수정 모드일 경우 기존 자료를 보여준다.
                If Not DataRefresh(mFormData.InParam(eParamIn.Code)) Then
                    Me.Close()
                    Return
                End If

        End Select

    End Sub

    '화면에 표시
    Private Function DataRefresh(ByVal sCode As String) As Boolean
        mFormData.Code = sCode
        txtCode.Text = mFormData.Code

        Dim dt As DataTable = gDB.GetDataTable("SELECT * FROM " & m_sTable & " WHERE code=@p0", Val(mFormData.Code))
        If dt Is Nothing OrElse dt.Rows.Count < 1 Then
            Call MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If

        With dt.Rows(0)
            m_sAssetCode = .Item("asetcode").ToString
            dtpDate.Text = .Item("regdate").ToString
            fbCust.FindName(.Item("custcode").ToString)
            txtBigo.Text = .Item("regbigo").ToString
            ' An empty end date leaves the picker at its current value instead of assigning an
            ' empty text.
            If .Item("enddate").ToString <> "" Then dtpEndDate.Text = .Item("enddate").ToString
            txtEndBigo.Text = .Item("endbigo").ToString
            ' ShowRow runs after the shared fields are filled, so each subclass fills only its own
            ' extra controls.
            ShowRow(dt.Rows(0))
        End With
        dt.Dispose()

        Return True
    End Function

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "저장로직"

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Completing a record skips IsValid, so required fields are checked only when the opening
        ' data is added or edited.
        If Not m_bEnd AndAlso Not IsValid() Then Exit Sub

        Dim iState As Integer = -1
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                If Not Saved(InsertRow()) Then Exit Sub
                ' GetInsertID is read right after the insert, so the new row's code is the one
                ' shown and reported.
                txtCode.Text = gDB.GetInsertID.ToString
                mFormData.Code = txtCode.Text
                ' The asset moves into the lend or repair status only if it is currently in use.
                ' Otherwise iState stays -1.
                iState = ChangeAssetState(enmAssetStatType.CD_USE, m_eState)
            Case modMain_define.enmSaveMode.SM_EDIT
                If Not Saved(UpdateRow()) Then Exit Sub
                '반납/완료되지 않은 건이 남아있지 않으면 [사용]으로 되돌린다.
                If m_bEnd AndAlso gDB.GetRowCount(m_sTable, "asetcode=" & Val(m_sAssetCode) & " AND enddate=''") = 0 Then
                    iState = ChangeAssetState(m_eState, enmAssetStatType.CD_USE)
                End If
        End Select
        '저장성공시 이벤트를 호출한다. (폼종료는 호출한 폼에서 처리)
        RaiseEvent OnSaved(mFormData.SaveMode, Me, iState, If(iState < 0, "", GetAssetStateName(iState)))

        Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function Saved(ByVal iRows As Integer) As Boolean
        ' Zero rows covers both an unchanged update and a failed write, so one message serves
        ' both.
        If iRows > 0 Then Return True
        Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
        Return False
    End Function

    '자산 사용상태 변경 (현재 상태가 eFrom 일때만), 변경된 상태코드 또는 -1
    Private Function ChangeAssetState(ByVal eFrom As enmAssetStatType, ByVal eTo As enmAssetStatType) As Integer
        ' The condition on usestat makes the status check and the change a single statement. When
        ' no row matches, nothing is written to history and -1 is returned.
        If gDB.ExecuteNonQuery("UPDATE assets SET usestat=@p0 WHERE code=@p1 AND usestat=@p2", CInt(eTo), Val(m_sAssetCode), CInt(eFrom)) <= 0 Then
            Return -1
        End If
        Call AssetHistorySave(Val(m_sAssetCode), "사용상태 변경", GetAssetStateName(eFrom), GetAssetStateName(eTo))
        Return eTo
    End Function

#End Region

    Private Sub dtpDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpDate.KeyPress, dtpEndDate.KeyPress
        ' Enter moves focus to the next control in tab order, wrapping at the end, instead of
        ' reaching the picker.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            FindForm.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub
End Class
