''' <summary>
''' Edits one row of asset_repair, either a repair request or its completion, using the shared logic
''' of frmAssetStateSave. That base form loads the row, validates, saves, and moves the asset into
''' the repair state or back to use. A request stores the date, description and repair company. A
''' completion stores the end date, end description and cost, so the amount box is enabled only in
''' that mode.
''' </summary>
Public Class frmAssetRepairSave
    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Call Init(eSaveMode, sParam, "asset_repair", enmAssetStatType.CD_REPAIR, "『수리요청』", "『수리완료』")
        txtAmount.Enabled = m_bEnd
    End Sub

    Protected Overrides Sub ShowRow(ByVal dr As DataRow)
        txtAmount.Text = dr.Item("amount").ToString             '수리금액
    End Sub

    Protected Overrides Function IsValid() As Boolean
        ' Only the request description is required. The base form skips this check when a repair
        ' is completed.
        Return mjCtlFunc.UI.ValidateEmpty(txtBigo, "요청내용", False)
    End Function

    '자료추가
    Protected Overrides Function InsertRow() As Integer
        Dim sSql As String = ""

        sSql = "INSERT INTO " & m_sTable
        sSql = sSql & " (asetcode, regdate, regbigo, custcode, reg_ucode)"
        sSql = sSql & " VALUES (@p0"
        sSql = sSql & ",@p1"                                                '요청일자
        sSql = sSql & ",@p2"                                                '요청내용
        sSql = sSql & ",@p3"                                                '수리업체
        sSql = sSql & ",@p4"                                                '담당자
        sSql = sSql & ")"
        Return gDB.ExecuteNonQuery(sSql, Val(m_sAssetCode), dtpDate.Text, txtBigo.Text, fbCust.Code, g_LoginUser.UserCode)
    End Function

    '자료수정 (S: 요청내용, E: 수리완료 내용)
    Protected Overrides Function UpdateRow() As Integer
        Dim sSql As String = ""

        sSql = "UPDATE " & m_sTable & " SET"
        If m_bEnd Then
            sSql = sSql & " enddate=@p3"                                            '수리일자
            sSql = sSql & ",endbigo=@p4"                                            '수리내용
            sSql = sSql & ",amount=@p5"                                             '수리금액
        Else
            sSql = sSql & " regdate=@p3"                                            '요청일자
            sSql = sSql & ",regbigo=@p4"                                            '요청내용
        End If
        sSql = sSql & ",custcode=@p0"                                               '수리업체
        sSql = sSql & ",reg_ucode=@p1"                                              '담당자
        sSql = sSql & " WHERE code=@p2"
        ' @p0 (company) and @p1 (current user) are written in both modes, and @p2 is the row code.
        ' @p3 and @p4 are the date and text of the active section, and @p5 is the amount, used
        ' only on completion.
        Return gDB.ExecuteNonQuery(sSql, fbCust.Code, g_LoginUser.UserCode, Val(mFormData.Code), _
                If(m_bEnd, dtpEndDate.Text, dtpDate.Text), If(m_bEnd, txtEndBigo.Text, txtBigo.Text), txtAmount.Value)
    End Function
End Class
