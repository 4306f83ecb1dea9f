''' <summary>
''' Shows a dialog for adding a new customer record or editing an existing one. The constructor
''' splits the caller's parameter string and records the save mode; Load then either pre-fills the
''' name (add) or loads the row by code (edit). Save validates the name, runs an INSERT or an
''' UPDATE, and raises OnSaved. It then either clears the fields for another entry or closes with
''' OK. mFormData.Code carries the key of the current record between loading, inserting and
''' updating.
''' </summary>
Public Class frmCustomerSave

	Private Const TBL_NAME As String = "customer"

	Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)

	Friend Event OnSaved As SavedEventHandler

	''' <summary>
	''' Indexes into the split InParam array: the record code is at position 0 and the pre-filled
	''' name at position 1.
	''' </summary>
	Private Enum eParamIn
		Code = 0
		InputName
	End Enum

	''' <summary>
	''' Holds the save mode, the split input parameters and the current record code. DataRefresh and
	''' ProcAddNew set the code, ClearForm empties it, and ProcEdit uses it as the WHERE key.
	''' </summary>
	Private mFormData As modMain_define.StructFormData
	''' <summary>
	''' Filled once in the constructor with the TextBoxes that sit directly on pnlContents;
	''' TextBoxes nested deeper are not collected and so are not cleared.
	''' </summary>
	Protected mClearControls As New ArrayList

	Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)

		Me.InitializeComponent()

		Call modMain.CommFrmInit(Me, True)

		mFormData.SaveMode = eSaveMode
		' Splits on the whole two-character delimiter "\;", so "000012\;ABC" gives ("000012",
		' "ABC"). In add mode, Load reads index 1, so the parameter needs at least two parts.
		mFormData.InParam = Split(sParam, "\;")

		' The continuous-entry checkbox is made visible only for new entries.
		If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
			chkContinue.Visible = True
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
		mFormData.Code = ""

		For Each ctl In mClearControls
			ctl.Text = ""
		Next
	End Sub

	Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				Me.Text &= " - 『신규등록』" & vbTab
				If mFormData.InParam(eParamIn.InputName) <> "" Then
					Me.txtName.Text = mFormData.InParam(eParamIn.InputName)
				End If

			Case modMain_define.enmSaveMode.SM_EDIT

				Me.Text &= " - 『수정』" & vbTab
				' If the record cannot be loaded, the form closes during its own Load.
				If Not DataRefresh(mFormData.InParam(eParamIn.Code)) Then
					Me.Close()
				End If

		End Select

	End Sub

	''' <summary>
	''' Sets the code and txtCode before querying, so they hold the requested code even when no row
	''' is found. Copies the first matching row's columns into the text boxes and returns False
	''' after a message when the table is missing or empty.
	''' </summary>
	Private Function DataRefresh(ByVal sCode As String) As Boolean

		Dim sSql As String
		Dim oDS As DataTable
		Dim oRow As DataRow

		mFormData.Code = sCode
		Me.txtCode.Text = mFormData.Code

		sSql = ""
		sSql &= "SELECT *"
		sSql &= " FROM " & TBL_NAME
		sSql &= " WHERE code ='" & gDB.CnvSQLData(mFormData.Code) & "'"

		oDS = gDB.GetDataTable(sSql)
		If oDS Is Nothing OrElse oDS.Rows.Count < 1 Then
			Call modCommon.MyMsg("데이터를 찾을 수 없습니다.", "")
			Return False
		End If
		oRow = oDS.Rows(0)

		Me.txtName.Text = oRow.Item("compname").ToString
		Me.txtCeo.Text = oRow.Item("ceoname").ToString
		Me.txtCompSn.Text = oRow.Item("compsn").ToString
		Me.txtTel.Text = oRow.Item("telno1").ToString
		Me.txtHp.Text = oRow.Item("hpno").ToString
		Me.txtFax.Text = oRow.Item("fax").ToString
		Me.txtCharge.Text = oRow.Item("charge").ToString
		Me.txtZipCode.Text = oRow.Item("zipcode").ToString
		Me.txtAddr.Text = oRow.Item("addr").ToString
		Me.txtEMail.Text = oRow.Item("email").ToString
		Me.txtBigo.Text = oRow.Item("bigo").ToString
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
				' Only a successful insert sets the result text: the code and name separated by a
				' null character, exposed through ResultText.
				If ProcAddNew() = False Then Exit Sub

				'결과문자열
				m_sResultText = Me.txtCode.Text & vbNullChar & Me.txtName.Text
			Case modMain_define.enmSaveMode.SM_EDIT
				If ProcEdit() = False Then Exit Sub
		End Select

		' Raised only after the database write succeeds and before clearing or closing, so
		' handlers still see the saved values.
		RaiseEvent OnSaved(mFormData.SaveMode, Me)
		Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

		' In continuous mode the dialog stays open without a DialogResult, and focus returns to
		' the name for the next entry.
		If chkContinue.Checked = True Then
			ClearForm()

			Me.txtName.Select()
		Else
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		End If

	End Sub

	Private Function ProcValidate() As Boolean

		If mjCtlFunc.UI.ValidateEmpty(Me.txtName, "업체명", False) = False Then
			Return False
		End If

		Return True

	End Function

	Private Function ProcAddNew() As Boolean

		Dim sSql As String

		Dim iSeq As Integer
		Dim sSeq As String

		' A return of -1 from GetNextSeq means no code could be issued. Otherwise the number is
		' zero-padded to six digits, so 42 becomes "000042".
		iSeq = gDB.GetNextSeq(TBL_NAME, "code", "", 999999)
		If iSeq = -1 Then
			Return False
		End If
		sSeq = Format(iSeq, "000000")


		sSql = "INSERT INTO " & TBL_NAME
		sSql &= " (code, compname, ceoname, compsn, telno1, fax, hpno, charge, zipcode, addr, email, bigo, reg_ucode)"
		sSql &= " VALUES ("

		sSql &= " '" & sSeq & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtName.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtCeo.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtCompSn.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtTel.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtFax.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtHp.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtCharge.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtZipCode.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtAddr.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtEMail.Text) & "'"
		sSql &= ",'" & gDB.CnvSQLData(Me.txtBigo.Text) & "'"
		sSql &= ",'" & g_LoginUser.UserCode & "'"
		sSql &= ")"

		' Zero affected rows is treated the same as a failure.
		If gDB.ExecuteNonQuery(sSql) <= 0 Then
			Call modCommon.MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		' The new code is stored only after the insert succeeds, so the result text and OnSaved
		' handlers see it.
		Me.txtCode.Text = sSeq
		mFormData.Code = sSeq

		Return True

	End Function

	''' <summary>
	''' Overwrites every editable column of the row keyed by mFormData.Code and also sets reg_ucode
	''' to the current user.
	''' </summary>
	Private Function ProcEdit() As Boolean

		Dim sSql As String

		sSql = "UPDATE " & TBL_NAME & " SET"
		sSql &= " compname='" & gDB.CnvSQLData(Me.txtName.Text) & "'"
		sSql &= ",ceoname='" & gDB.CnvSQLData(Me.txtCeo.Text) & "'"
		sSql &= ",compsn='" & gDB.CnvSQLData(Me.txtCompSn.Text) & "'"
		sSql &= ",telno1='" & gDB.CnvSQLData(Me.txtTel.Text) & "'"
		sSql &= ",fax='" & gDB.CnvSQLData(Me.txtFax.Text) & "'"
		sSql &= ",hpno='" & gDB.CnvSQLData(Me.txtHp.Text) & "'"
		sSql &= ",charge='" & gDB.CnvSQLData(Me.txtCharge.Text) & "'"
		sSql &= ",zipcode='" & gDB.CnvSQLData(Me.txtZipCode.Text) & "'"
		sSql &= ",addr='" & gDB.CnvSQLData(Me.txtAddr.Text) & "'"
		sSql &= ",email='" & gDB.CnvSQLData(Me.txtEMail.Text) & "'"
		sSql &= ",bigo='" & gDB.CnvSQLData(Me.txtBigo.Text) & "'"
		sSql &= ",reg_ucode='" & g_LoginUser.UserCode & "'"

		sSql &= " WHERE code='" & gDB.CnvSQLData(mFormData.Code) & "'"

		If gDB.ExecuteNonQuery(sSql) <= 0 Then
			Call modCommon.MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		Return True

	End Function

	'결과문자열 Get
	Private m_sResultText As String
	''' <summary>
	''' Returns Nothing until an add succeeds.
	''' </summary>
	ReadOnly Property ResultText() As String
		Get
			Return m_sResultText
		End Get
	End Property

	Private Sub txtZipCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZipCode.KeyDown

		' Enter on a non-empty, edited zip code starts the lookup; any other key is handed to
		' MyMoveFocus, which may consume it for focus navigation.
		If e.KeyCode = Keys.Enter AndAlso Me.txtZipCode.Text <> "" AndAlso Me.txtZipCode.Modified Then
			e.SuppressKeyPress = True
			btnZipcode.PerformClick()
		ElseIf mjCtlFunc.UI.MyMoveFocus(e.KeyCode, Me, sender) Then
			e.SuppressKeyPress = True
		End If

	End Sub

	Private Sub btnZipcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZipcode.Click
		mjFormZipCode.clsZipCode.FindZipCode(Me.txtZipCode, Me.txtAddr)
	End Sub
End Class
