''' <summary>
''' Dialog that adds or edits one local_user row. The constructor takes a save mode and a
''' "\;"-separated parameter string, where element 0 is the code to edit and element 1 an optional
''' name to pre-fill for a new record. Load fills the controls from the database in edit mode and
''' closes the dialog if the row is missing. Save validates, then either inserts under the next
''' six-digit code or updates by code. It raises OnSaved with the mode and the form, then either
''' clears the form for another entry or closes with OK.
''' </summary>
Public Class frmUserSave

	Private Const TBL_NAME As String = "local_user"

	Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)

	''' <summary>
	''' Raised after each successful save but before the form clears or closes, so handlers can
	''' still read txtCode and the other controls.
	''' </summary>
	Friend Event OnSaved As SavedEventHandler

	Private Enum eParamIn
		Code = 0
		InputName
	End Enum

	Private mFormData As modMain_define.StructFormData
	''' <summary>
	''' Holds only TextBox controls placed directly in pnlContents. Controls of other types or
	''' inside nested containers keep their values on ClearForm.
	''' </summary>
	Protected mClearControls As New ArrayList

	Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)

		Me.InitializeComponent()

		Call modMain.CommFrmInit(Me, True)
		Call modMain.FillAuthGroup(Me.cmbAuth, True)

		mFormData.SaveMode = eSaveMode
		' frmUserMast and frmUserSel pass "" for a new record, SelUser passes "\;name".
		mFormData.InParam = Split(sParam, "\;")

		If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
			chkContinue.Visible = True
		End If

		' Without this right the record can be viewed but not saved.
		If GetAuthUser("mnuBaseUser", True) = False Then
			btnSave.Enabled = False
		End If

		'클리어 대상 콘트롤
		For Each ctl As Control In pnlContents.Controls
			If TypeOf ctl Is TextBox Then
				mClearControls.Add(ctl)
			End If
		Next

	End Sub

	Private Sub ClearForm()
		Dim ctl As Control
		' Resetting Code makes the next save's uniqueness check compare against "" instead of the
		' previous record.
		mFormData.Code = ""

		For Each ctl In mClearControls
			ctl.Text = ""
		Next
	End Sub

	Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				Me.Text &= " - 『신규등록』" & vbTab
				' An empty parameter string splits into a single element, hence the length check
				' before reading the name.
				If mFormData.InParam.Length > eParamIn.InputName AndAlso mFormData.InParam(eParamIn.InputName) <> "" Then
					Me.txtName.Text = mFormData.InParam(eParamIn.InputName)
				End If

			Case modMain_define.enmSaveMode.SM_EDIT

				Me.Text &= " - 『수정』" & vbTab
				If Not DataRefresh(mFormData.InParam(eParamIn.Code)) Then
					Me.Close()
				End If

		End Select

	End Sub

	Private Function DataRefresh(ByVal sCode As String) As Boolean

		Dim sSql As String
		Dim oDS As DataTable
		Dim oRow As DataRow

		mFormData.Code = sCode
		Me.txtCode.Text = mFormData.Code

		sSql = ""
		sSql &= "SELECT *"
		sSql &= " FROM " & TBL_NAME
		sSql &= " WHERE code =@p0"

		oDS = gDB.GetDataTable(sSql, mFormData.Code)
		If oDS Is Nothing OrElse oDS.Rows.Count < 1 Then
			Call modCommon.MyMsg("데이터를 찾을 수 없습니다.", "")
			Return False
		End If
		oRow = oDS.Rows(0)

		Me.txtName.Text = oRow.Item("username").ToString
		Me.txtLoginID.Text = oRow.Item("loginid").ToString
		Me.txtPwd.Text = oRow.Item("loginpwd").ToString
		Me.fbDept.FindName(oRow.Item("deptcode").ToString)
		Me.txtJobClass.Text = oRow.Item("jobclass").ToString
		Me.txtTel.Text = oRow.Item("telno1").ToString
		Me.txtHp.Text = oRow.Item("hpno").ToString
		Me.txtEMail.Text = oRow.Item("email").ToString
		Me.txtBigo.Text = oRow.Item("bigo").ToString

		' Items read "code name"; item 0 is "(권한없음)".
		Dim sAuth As String = oRow.Item("authcode").ToString
		' The search starts at 1 to skip "(권한없음)". The trailing space stops "A1" from matching
		' "A10 …". With no match, the selection FillAuthGroup made is left as it is.
		For i As Integer = 1 To Me.cmbAuth.Items.Count - 1
			If sAuth <> "" AndAlso Me.cmbAuth.Items(i).ToString.StartsWith(sAuth & " ") Then
				Me.cmbAuth.SelectedIndex = i
				Exit For
			End If
		Next
		oDS.Dispose()

		Return True
	End Function

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

		If ProcValidate() = False Then Exit Sub

		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				If ProcAddNew() = False Then Exit Sub

				'결과문자열
				m_sResultText = Me.txtCode.Text & vbNullChar & Me.txtName.Text
			Case modMain_define.enmSaveMode.SM_EDIT
				If ProcEdit() = False Then Exit Sub
		End Select

		RaiseEvent OnSaved(mFormData.SaveMode, Me)
		Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

		If chkContinue.Checked = True Then
			ClearForm()

			Me.txtName.Select()
		Else
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		End If

	End Sub

	Private Function ProcValidate() As Boolean

		If mjCtlFunc.UI.ValidateEmpty(Me.txtName, "사원명", False) = False Then
			Return False
		End If

		' A dept name typed but not looked up has no code; the user would vanish from every list.
		If Me.fbDept.Code = "" Then Me.fbDept.Text = ""
		If mjCtlFunc.UI.ValidateEmpty(Me.fbDept, "부서", False) = False Then
			Return False
		End If

		' Excel import leaves loginid empty, so only a filled-in ID must be unique.
		If Me.txtLoginID.Text <> "" AndAlso ModValidateUniq(Me.txtLoginID, "로그인 ID", False, TBL_NAME, "loginid", _
				"code<>'" & gDB.CnvSQLData(mFormData.Code) & "'") = False Then
			Me.txtLoginID.Select()
			Return False
		End If

		Return True

	End Function

	' Text before the first space of the selected item, or "" for "(권한없음)".
	Private Function GetAuthCode() As String
		' For a selected item "A1 Admin" this returns "A1".
		If Me.cmbAuth.SelectedIndex <= 0 Then Return ""
		Return Split(Me.cmbAuth.Text, " ")(0)
	End Function

	Private Function ProcAddNew() As Boolean

		Dim sSql As String

		Dim iSeq As Integer
		Dim sSeq As String

		' A result of -1 means no code could be allocated and nothing is inserted. Otherwise the
		' number is zero-padded, so 42 becomes "000042".
		iSeq = gDB.GetNextSeq(TBL_NAME, "code", "", 999999)
		If iSeq = -1 Then
			Return False
		End If
		sSeq = Format(iSeq, "000000")


		sSql = "INSERT INTO " & TBL_NAME
		sSql &= " (code, username, loginid, loginpwd, deptcode, jobclass, telno1, hpno, email, bigo, reg_ucode, authcode)"
		sSql &= " VALUES ("

		sSql &= " @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11"
		sSql &= ")"

		' Values bind by position to @p0 to @p11 in the column order listed above.
		If gDB.ExecuteNonQuery(sSql, sSeq, Me.txtName.Text, Me.txtLoginID.Text, Me.txtPwd.Text, Me.fbDept.Code, Me.txtJobClass.Text, _
				Me.txtTel.Text, Me.txtHp.Text, Me.txtEMail.Text, Me.txtBigo.Text, g_LoginUser.UserCode, GetAuthCode()) <= 0 Then
			Call modCommon.MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		' The new code is stored only after the insert succeeds, so ResultText and OnSaved
		' handlers receive it.
		Me.txtCode.Text = sSeq
		mFormData.Code = sSeq

		Return True

	End Function

	Private Function ProcEdit() As Boolean

		Dim sSql As String

		sSql = "UPDATE " & TBL_NAME & " SET"
		sSql &= " username=@p0"
		sSql &= ",loginid=@p1"
		sSql &= ",loginpwd=@p2"
		sSql &= ",deptcode=@p3"
		sSql &= ",jobclass=@p4"
		sSql &= ",telno1=@p5"
		sSql &= ",hpno=@p6"
		sSql &= ",email=@p7"
		sSql &= ",bigo=@p8"
		sSql &= ",authcode=@p9"
		sSql &= ",reg_ucode=@p10"

		sSql &= " WHERE code=@p11"

		' The last value, @p11, is the code loaded by DataRefresh, so only that row is updated.
		If gDB.ExecuteNonQuery(sSql, Me.txtName.Text, Me.txtLoginID.Text, Me.txtPwd.Text, Me.fbDept.Code, Me.txtJobClass.Text, Me.txtTel.Text, _
				Me.txtHp.Text, Me.txtEMail.Text, Me.txtBigo.Text, GetAuthCode(), g_LoginUser.UserCode, mFormData.Code) <= 0 Then
			Call modCommon.MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		Return True

	End Function

	'결과문자열 Get
	Private m_sResultText As String
	ReadOnly Property ResultText() As String
		Get
			Return m_sResultText
		End Get
	End Property

End Class
