''' <summary>
''' Adds or edits one asset_memo row holding a date and a memo text. The constructor takes a save
''' mode and a parameter string split into a row code and an asset code. In edit mode, the Load
''' handler fills the fields from the row with that code and closes the form if no row is found.
''' Saving validates the memo, runs an INSERT or UPDATE built from the fields, and raises OnSaved.
''' It then either clears the form for another entry, when the continue box is checked, or closes
''' with OK. mFormData.Code holds the current row key: it is set on load and after insert, and reset
''' on clear.
''' </summary>
Public Class frmAssetMemoSave
#Region "변수정의"
	Private Const TBL_NAME = "asset_memo"

	'파라메터를 사용할 경우 아래와 같이 순서를 선언
	Private Enum eParamIn
		''' <summary>
		''' Positions in InParam: edit mode reads index 0 as the row code, and add mode reads index
		''' 1 as the asset code written to asetcode.
		''' </summary>
		Code = 0
		AssetCode = 1
	End Enum

	'저장후 발생 Event 처리
	Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)
	''' <summary>
	''' Raised only after a successful insert or update, before the form clears or closes.
	''' </summary>
	Friend Event OnSaved As SavedEventHandler

	Private mFormData As modMain_define.StructFormData
	''' <summary>
	''' Filled once in the constructor and blanked by ClearForm.
	''' </summary>
	Protected mClearControls As New ArrayList
#End Region

	Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		modMain.CommFrmInit(Me, True)

		mFormData.SaveMode = eSaveMode
		'파라메터 목록과 순서 정확히 알아야 함.
		mFormData.InParam = Split(sParam, "\;")

		If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
			' Only add mode makes the continue option visible, so several memos can be saved in a
			' row.
			chkContinue.Visible = True
		End If

		'화면에서 클리어 시킬 컨트롤들 모음
		Dim ctrl As Control
		' Only direct children of pnlContents are scanned, so TextBoxes inside nested containers
		' are not collected.
		For Each ctrl In Me.pnlContents.Controls
			If TypeOf ctrl Is TextBox Then
				mClearControls.Add(ctrl)
			End If
		Next ctrl

	End Sub

	''' <summary>
	''' The date picker is not in the list, so it keeps the last chosen date after a clear.
	''' </summary>
	Private Sub ClearForm()
		'화면클리어
		mFormData.Code = ""

		Dim ctrl As Control
		For Each ctrl In mClearControls
			ctrl.Text = ""
		Next ctrl

    End Sub

	Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				Me.Text = Me.Text & " - " & "『신규등록』" & vbTab

			Case modMain_define.enmSaveMode.SM_EDIT
				Me.Text = Me.Text & " - " & "『수정』" & vbTab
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

        Dim sSql As String = ""
        sSql = sSql & "SELECT *"
        sSql = sSql & " FROM " & TBL_NAME
        sSql = sSql & " WHERE code ='" & gDB.CnvSQLData(mFormData.Code) & "'"

        Dim dt As DataTable = gDB.GetDataTable(sSql)
        ' A missing table and an empty result are both treated as not found.
        If dt Is Nothing OrElse dt.Rows.Count < 1 Then
            Call MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If

        With dt.Rows(0)
            dtpDate.Text = .Item("regdate").ToString            '일자
            txtBigo.Text = .Item("bigo").ToString               '내용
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
		If Not ProcValidate() Then
			Exit Sub
		End If

		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				' On failure the form stays open with the input intact, and OnSaved is not raised.
				If Not ProcAddNew() Then Exit Sub
			Case modMain_define.enmSaveMode.SM_EDIT
				If Not ProcEdit() Then Exit Sub
		End Select
		'저장성공시 이벤트를 호출한다. (폼종료는 호출한 폼에서 처리)
		RaiseEvent OnSaved(mFormData.SaveMode, Me)

		Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

		If chkContinue.Checked Then
			'화면클리어후, 신규등록모드 유지
			Call ClearForm()
			txtBigo.Select()
		Else
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		End If

    End Sub


    '입력체크
    Private Function ProcValidate() As Boolean
        If Not mjCtlFunc.UI.ValidateEmpty(txtBigo, "내용", False) Then
			Return False
		End If
		Return True

    End Function

    '자료추가
    Private Function ProcAddNew() As Boolean
        Dim sSql As String = ""

        sSql = "INSERT INTO " & TBL_NAME
        sSql = sSql & " (asetcode, regdate, bigo, reg_ucode)"
        sSql = sSql & " VALUES ("
        sSql = sSql & "  '" & gDB.CnvSQLData(mFormData.InParam(eParamIn.AssetCode)) & "'"
        ' The picker's display text goes into the SQL as is, so the stored format follows the
        ' picker.
        sSql = sSql & ",'" & dtpDate.Text & "'"                             '일자
        sSql = sSql & ",'" & gDB.CnvSQLData(txtBigo.Text) & "'"             '내용
        sSql = sSql & ",'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "'"     '담당자
        sSql = sSql & ")"
        ' Zero or negative affected rows count as failure.
        If gDB.ExecuteNonQuery(sSql) <= 0 Then
            Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        ' The new key is shown and kept; if continue is checked, ClearForm then blanks it and the
        ' next save inserts a fresh row.
        txtCode.Text = gDB.GetInsertID.ToString
        mFormData.Code = txtCode.Text

        Return True
    End Function

    '자료수정
    Private Function ProcEdit() As Boolean
        Dim sSql As String = ""

        sSql = "UPDATE " & TBL_NAME & " SET"
        sSql = sSql & " regdate='" & dtpDate.Text & "'"                             '일자
        sSql = sSql & ",bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"     '내용
        sSql = sSql & ",reg_ucode='" & gDB.CnvSQLData(g_LoginUser.UserCode) & "'"             '담당자
        ' Targets the row loaded by DataRefresh; if no row matches, the same failure message
        ' appears.
        sSql = sSql & " WHERE code='" & gDB.CnvSQLData(mFormData.Code) & "'"
		If gDB.ExecuteNonQuery(sSql) <= 0 Then
			Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		Return True
    End Function

#End Region


    Private Sub dtpDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpDate.KeyPress
        ' Enter is consumed and moves focus to the next control in tab order.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            FindForm.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub
End Class
