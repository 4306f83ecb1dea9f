''' <summary>
''' Edits one row of asset_lend, either a loan or its return, on top of frmAssetStateSave, which
''' parses the parameters, loads the row and moves the asset's use state after a save. The
''' constructor hands Init the table, the lend state and the two window titles. The base form then
''' calls ShowRow after loading, IsValid before a loan is added or edited, and InsertRow or
''' UpdateRow to write it. A return writes only the end date and end memo, so the borrower and
''' company boxes are locked.
''' </summary>
Public Class frmAssetLendSave
    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Call Init(eSaveMode, sParam, "asset_lend", enmAssetStatType.CD_LEND, "『대여등록』", "『반납처리』")
        ' m_bEnd is set inside Init, so these lines must come after that call.
        fbUser.Enabled = Not m_bEnd
        fbCust.Enabled = Not m_bEnd
    End Sub

    Protected Overrides Sub ShowRow(ByVal dr As DataRow)
        fbUser.FindName(dr.Item("usercode").ToString)           '대여자
    End Sub

    Protected Overrides Function IsValid() As Boolean
        ' Either a borrower or a lending company is enough. With neither, the message is shown and
        ' focus goes to the borrower box.
        If fbUser.Code <> "" OrElse fbCust.Code <> "" Then Return True
        Call MyMsg("대여자 또는 대여업체 입력", "")
        fbUser.Select()
        Return False
    End Function

    '자료추가
    Protected Overrides Function InsertRow() As Integer
        Dim sSql As String = ""

        sSql = "INSERT INTO " & m_sTable
        sSql = sSql & " (asetcode, regdate, usercode, custcode, regbigo, reg_ucode)"
        sSql = sSql & " VALUES (@p0"
        sSql = sSql & ",@p1"                                                '대여일자
        sSql = sSql & ",@p2"                                                '대여자
        sSql = sSql & ",@p3"                                                '대여업체
        sSql = sSql & ",@p4"                                                '대여메모
        sSql = sSql & ",@p5"                                                '담당자
        sSql = sSql & ")"
        Return gDB.ExecuteNonQuery(sSql, Val(m_sAssetCode), dtpDate.Text, fbUser.Code, fbCust.Code, txtBigo.Text, g_LoginUser.UserCode)
    End Function

    '자료수정 (S: 대여내용, E: 반납내용)
    Protected Overrides Function UpdateRow() As Integer
        Dim sSql As String = ""

        sSql = "UPDATE " & m_sTable & " SET"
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
        ' Parameters bind by position. @p0 is the current user, @p1 the row code, and @p2 and @p3
        ' the date and memo of the active section. @p4 and @p5 are the borrower and company, which
        ' the return statement never references.
        Return gDB.ExecuteNonQuery(sSql, g_LoginUser.UserCode, Val(mFormData.Code), _
                If(m_bEnd, dtpEndDate.Text, dtpDate.Text), If(m_bEnd, txtEndBigo.Text, txtBigo.Text), fbUser.Code, fbCust.Code)
    End Function
End Class
