' Dialog that adds or edits one row of the authgroup table (code, cdname, bigo). The constructor
' stores the save mode and splits the parameter string. On Load, edit mode reads the row for the
' first parameter into the text boxes, and the form closes if the row is missing. Save validates
' the name and runs an INSERT or UPDATE. It then raises OnSaved so the caller can refresh, and
' finally either clears the panel's text boxes for another entry or closes with OK.
Option Explicit On

Imports System.Data
Imports System.Data.OleDb

Imports mjLib.clsLib
Imports mjDBLibSQLite.clsDBLib
Imports mjCtlFunc.UI
Imports mjForms.clsForms

Public Class frmAuthSave
	'-------------------------------------------------------------------------------
	'사용 테이블 
	Private Const TBL_NAME As String = "authgroup"

	Private Enum eParamIn
		Code
	End Enum

	'-------------------------------------------------------------------------------
	'수정시에 상위폼을 업데이트시키기 위한 이벤트 
	Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)
	Friend Event OnSaved As SavedEventHandler

	Private mFormData As modMain_define.StructFormData

	'clear 처리할 텍스트 박스 목록 
	Protected mClearControls As ArrayList = New ArrayList


	Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		CommFrmInit(Me, True)

		'저장모드 설정 
		mFormData.SaveMode = eSaveMode
		' Split treats "\;" as one literal two-character separator; in edit mode element 0
		' (eParamIn.Code) must hold the row key.
		mFormData.InParam = Split(sParam, "\;")

		'신규등록 모드일 경우 연속입력 가능 
		If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
			' btnSave_Click reads this checkbox to choose between clearing for another entry and
			' closing.
			chkContinue.Visible = True
		End If

		'clear 처리 텍스트박스 목록 
		Dim ctrl As Control
		' Only TextBoxes placed directly on pnlContents are collected; boxes inside nested
		' containers are not cleared by ClearForm.
		For Each ctrl In pnlContents.Controls
			If TypeOf ctrl Is TextBox Then
				mClearControls.Add(ctrl)
			End If
		Next
	End Sub

	Private Sub ClearForm()
		'키 초기화 
		mFormData.Code = ""

		Dim ctrl As Control
		For Each ctrl In mClearControls
			ctrl.Text = ""
		Next
	End Sub

	Private Function DataRefresh(ByVal sCode As String) As Boolean
		mFormData.Code = sCode
		txtCode.Text = mFormData.Code

		Dim sql As String = ""
		sql = sql & "SELECT *"
		sql = sql & " FROM authgroup"
		sql = sql & " WHERE code ='" & gDB.CnvSQLData(mFormData.Code) & "'"

		Dim adoRs As DataTable = gDB.GetDataTable(sql)

		' A missing table or zero rows shows a message and returns False, which makes the Load
		' handler close the form.
		If adoRs Is Nothing OrElse adoRs.Rows.Count < 1 Then
			MyMsg("데이터를 찾을 수 없습니다.", "")
			Return False
		End If

		Dim dr As DataRow = adoRs.Rows(0)

		txtName.Text = dr("cdname").ToString()
		txtBigo.Text = dr("bigo").ToString()

		adoRs.Dispose()

		Return True
	End Function

	Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
		If ProcValidate() = False Then Exit Sub

		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				If ProcAddNew() = False Then Exit Sub
			Case modMain_define.enmSaveMode.SM_EDIT
				If ProcEdit() = False Then Exit Sub
		End Select

		' Raised only after the insert or update succeeded, so listeners never see a failed save.
		RaiseEvent OnSaved(mFormData.SaveMode, Me)

		MyFloatMsg("자료가 저장되었습니다.")

		'신규 등록일 경우 자료 클리어 && 포커스 설정 
		If chkContinue.Checked Then
			Call ClearForm()
			txtName.Select()
		Else
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
			Me.Close()
		End If
	End Sub

	Private Function ProcValidate() As Boolean
		If ValidateEmpty(txtName, "권한명칭", False) = False Then Return False

        Return True
    End Function
	
	Private Function ProcAddNew() As Boolean
        Dim sql As String
		Dim nNum As Integer
		Dim sNum As String

        'Sequence 추출
        nNum = gDB.GetNextSeq(TBL_NAME, "code", "", 999)
		' A result of -1 from GetNextSeq aborts the insert before any SQL runs.
		If nNum = -1 Then Return False

		' Pads the sequence to three digits, e.g. 7 becomes "007" and 42 becomes "042".
		sNum = Format(nNum, "000")

		sql = "INSERT INTO authgroup"
		sql = sql & " (code, cdname, bigo)"
		sql = sql & " VALUES ("
		sql = sql & " '" & sNum & "'"
        sql = sql & ",'" & gDB.CnvSQLData(txtName.Text) & "'"
		sql = sql & ",'" & gDB.CnvSQLData(txtBigo.Text) & "'"
		sql = sql & ")"

		' Zero or negative affected rows counts as failure, so OnSaved is not raised.
		If gDB.ExecuteNonQuery(sql) <= 0 Then
			MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		End If

		' Writes the assigned key back so txtCode and OnSaved handlers see the new code.
		txtCode.Text = sNum
		mFormData.Code = sNum

		Return True
	End Function

	Private Function ProcEdit() As Boolean
        Dim sql As String
		Dim val As Integer

		sql = "UPDATE authgroup SET"

        sql = sql & " cdname='" & gDB.CnvSQLData(txtName.Text) & "'"

        sql = sql & ",bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"

        sql = sql & " WHERE code='" & gDB.CnvSQLData(mFormData.Code) & "'"

		val = gDB.ExecuteNonQuery(sql)

		' Zero affected rows, for example when the code no longer exists, is reported as a failed
		' save.
		If val <= 0 Then
			MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
			Return False
		Else
			Return True
		End If
	End Function

	Private Sub frmAuthSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'제목 변경 
		Select Case mFormData.SaveMode
			Case modMain_define.enmSaveMode.SM_ADDNEW
				Me.Text = Me.Text & " - 『신규등록』" & vbTab

			Case modMain_define.enmSaveMode.SM_EDIT
				Me.Text = Me.Text & " - 『수정』" & vbTab
				' Closes the form before it is used when the row to edit cannot be loaded.
				If DataRefresh(mFormData.InParam(CInt(eParamIn.Code))) = False Then Me.Close()

		End Select
	End Sub
End Class
