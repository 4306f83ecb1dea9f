Public Class frmAssetLendSave
#Region "변수정의"
    Private Const TBL_NAME = "asset_lend"

    '파라메터를 사용할 경우 아래와 같이 순서를 선언
    Private Enum eParamIn
        Code = 0
        AssetCode = 1
        Section = 2     '수정시 "S" 대여수정, "E" 반납처리
    End Enum

    '저장후 발생 Event 처리 (iChangedStateCode < 0 : 사용상태 변경없음)
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form, ByVal iChangedStateCode As Integer, ByVal sChangedStateName As String)
    Friend Event OnSaved As SavedEventHandler

    Private mFormData As modMain_define.StructFormData
    Private m_sAssetCode As String = ""
    Private m_bEnd As Boolean
#End Region

    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        modMain.CommFrmInit(Me, True)

        mFormData.SaveMode = eSaveMode
        '파라메터 목록과 순서 정확히 알아야 함.
        mFormData.InParam = Split(sParam, "\;")
        m_sAssetCode = mFormData.InParam(eParamIn.AssetCode)
        m_bEnd = (eSaveMode = modMain_define.enmSaveMode.SM_EDIT AndAlso mFormData.InParam(eParamIn.Section) = "E")

        '대여 항목은 신규/수정, 반납 항목은 반납처리에서만 입력
        dtpDate.Enabled = Not m_bEnd
        fbUser.Enabled = Not m_bEnd
        fbCust.Enabled = Not m_bEnd
        txtBigo.Enabled = Not m_bEnd
        dtpEndDate.Enabled = m_bEnd
        txtEndBigo.Enabled = m_bEnd
    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                Me.Text = Me.Text & " - " & "『대여등록』" & vbTab

            Case modMain_define.enmSaveMode.SM_EDIT
                Me.Text = Me.Text & " - " & If(m_bEnd, "『반납처리』", "『수정』") & vbTab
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

        Dim dt As DataTable = gDB.GetDataTable("SELECT * FROM " & TBL_NAME & " WHERE code=@p0", Val(mFormData.Code))
        If dt Is Nothing OrElse dt.Rows.Count < 1 Then
            Call MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If

        With dt.Rows(0)
            m_sAssetCode = .Item("asetcode").ToString
            dtpDate.Text = .Item("regdate").ToString            '대여일자
            fbUser.FindName(.Item("usercode").ToString)         '대여자
            fbCust.FindName(.Item("custcode").ToString)         '대여업체
            txtBigo.Text = .Item("regbigo").ToString            '대여메모
            If .Item("enddate").ToString <> "" Then dtpEndDate.Text = .Item("enddate").ToString '반납일자
            txtEndBigo.Text = .Item("endbigo").ToString         '반납메모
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
        If Not m_bEnd AndAlso fbUser.Code = "" AndAlso fbCust.Code = "" Then
            Call MyMsg("대여자 또는 대여업체 입력", "")
            fbUser.Select()
            Exit Sub
        End If

        Dim iState As Integer = -1
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                If Not ProcAddNew() Then Exit Sub
                iState = ChangeAssetState(enmAssetStatType.CD_USE, enmAssetStatType.CD_LEND)
            Case modMain_define.enmSaveMode.SM_EDIT
                If Not ProcEdit() Then Exit Sub
                '반납되지 않은 대여건이 남아있지 않으면 [사용]으로 되돌린다.
                If m_bEnd AndAlso gDB.GetRowCount(TBL_NAME, "asetcode=" & Val(m_sAssetCode) & " AND enddate=''") = 0 Then
                    iState = ChangeAssetState(enmAssetStatType.CD_LEND, enmAssetStatType.CD_USE)
                End If
        End Select
        '저장성공시 이벤트를 호출한다. (폼종료는 호출한 폼에서 처리)
        RaiseEvent OnSaved(mFormData.SaveMode, Me, iState, If(iState < 0, "", GetAssetStateName(iState)))

        Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    '자산 사용상태 변경 (현재 상태가 eFrom 일때만), 변경된 상태코드 또는 -1
    Private Function ChangeAssetState(ByVal eFrom As enmAssetStatType, ByVal eTo As enmAssetStatType) As Integer
        If gDB.ExecuteNonQuery("UPDATE assets SET usestat=@p0 WHERE code=@p1 AND usestat=@p2", CInt(eTo), Val(m_sAssetCode), CInt(eFrom)) <= 0 Then
            Return -1
        End If
        Call AssetHistorySave(Val(m_sAssetCode), "사용상태 변경", GetAssetStateName(eFrom), GetAssetStateName(eTo))
        Return eTo
    End Function

    '자료추가
    Private Function ProcAddNew() As Boolean
        Dim sSql As String = ""

        sSql = "INSERT INTO " & TBL_NAME
        sSql = sSql & " (asetcode, regdate, usercode, custcode, regbigo, reg_ucode)"
        sSql = sSql & " VALUES (@p0"
        sSql = sSql & ",@p1"                                                '대여일자
        sSql = sSql & ",@p2"                                                '대여자
        sSql = sSql & ",@p3"                                                '대여업체
        sSql = sSql & ",@p4"                                                '대여메모
        sSql = sSql & ",@p5"                                                '담당자
        sSql = sSql & ")"
        If gDB.ExecuteNonQuery(sSql, Val(m_sAssetCode), dtpDate.Text, fbUser.Code, fbCust.Code, txtBigo.Text, g_LoginUser.UserCode) <= 0 Then
            Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        txtCode.Text = gDB.GetInsertID.ToString
        mFormData.Code = txtCode.Text

        Return True
    End Function

    '자료수정 (S: 대여내용, E: 반납내용)
    Private Function ProcEdit() As Boolean
        Dim sSql As String = ""

        sSql = "UPDATE " & TBL_NAME & " SET"
        If m_bEnd Then
            sSql = sSql & " enddate=@p2"                                            '반납일자
            sSql = sSql & ",endbigo=@p3"                                            '반납메모
        Else
            sSql = sSql & " regdate=@p2"                                            '대여일자
            sSql = sSql & ",usercode=@p4"                                           '대여자
            sSql = sSql & ",custcode=@p5"                                           '대여업체
            sSql = sSql & ",regbigo=@p3"                                            '대여메모
        End If
        sSql = sSql & ",reg_ucode=@p0"                                              '담당자
        sSql = sSql & " WHERE code=@p1"
        If gDB.ExecuteNonQuery(sSql, g_LoginUser.UserCode, Val(mFormData.Code), _
                If(m_bEnd, dtpEndDate.Text, dtpDate.Text), If(m_bEnd, txtEndBigo.Text, txtBigo.Text), fbUser.Code, fbCust.Code) <= 0 Then
            Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        Return True
    End Function

#End Region

    Private Sub dtpDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpDate.KeyPress, dtpEndDate.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            FindForm.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub
End Class
