' Adds or edits one row of the depreciation-account table: account name, depreciation type, years,
' rounding mode and remark. The constructor stores the save mode and splits the caller's parameter
' string. Load then either prefills the name for a new entry or reads the existing row through
' DataRefresh, closing the form if the row is missing. Save validates the name, inserts or updates
' the row, raises OnSaved, and then either clears the form for another entry or closes it with OK.
Imports mjLib.clsLib
Imports mjDBLibBase
Imports System.ComponentModel

Public Class frmDepreCodeSave
#Region "스키마"
    '감가상각 계정과목
    '	cdname			[ varchar ](20)		not null,
    '	dep_type		[ int ]				not null	default 0,            --0:정액 1:정율
    '	dep_years		[ int ]				not null	default 5,
    '	dec_round		[ int ]				not null	default 0,            --0:반올림  1:올림  2:버림
    '	bigo			[ varchar ](100)	not null	default '',
#End Region

    Private Const TBL_NAME As String = "depre_codes"

    ''' <summary>
    ''' Positions in InParam after splitting on "\;". For example, "12\;Office" gives Code "12" and
    ''' InputName "Office".
    ''' </summary>
    Private Enum eParamIn As Integer
        Code                    '코드
        InputName               '입력한 명칭
    End Enum

    ''' <summary>
    ''' Raised only after a successful insert or update, and before the form clears or closes.
    ''' </summary>
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)

    Friend Event OnSaved As SavedEventHandler

    Private mFormData As modMain_define.StructFormData
    ''' <summary>
    ''' Filled in the constructor with the TextBoxes that sit directly on pnlContents. ClearForm
    ''' blanks them; TextBoxes nested deeper are not included.
    ''' </summary>
    Protected mClearControls As New ArrayList

    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
        InitializeComponent()

        modMain.CommFrmInit(Me, True)

        mFormData.SaveMode = eSaveMode
        ' In add mode, Load reads index InputName (1), so the caller must pass a string that
        ' contains the separator.
        mFormData.InParam = Split(sParam, "\;")
        If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
            chkContinue.Visible = True
        End If

        For Each ctl As Control In pnlContents.Controls
            If TypeOf ctl Is TextBox Then
                mClearControls.Add(ctl)
            End If
        Next
    End Sub

    Private Sub ClearForm()
        mFormData.Code = ""
        For Each ctl As Control In mClearControls
            ctl.Text = ""
        Next
        ' Resets the years to 5, the column default. Clearing Code and leaving the option buttons
        ' as they are means the next save inserts a new row with the same type and rounding.
        ntxYears.Text = "5"
    End Sub

    Private Sub frmBaseMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                Me.Text = Me.Text & " - 『신규등록』" & Chr(9)

                If mFormData.InParam(eParamIn.InputName) <> "" Then
                    txtName.Text = mFormData.InParam(eParamIn.InputName)
                End If

                Return
            Case modMain_define.enmSaveMode.SM_EDIT
                Me.Text = Me.Text & " - 『수정』" & Chr(9)

                ' In edit mode, a lookup failure closes the form before it is shown.
                If DataRefresh(mFormData.InParam(eParamIn.Code)) = False Then
                    Me.Close()
                    Return
                End If
        End Select
    End Sub

    Private Function DataRefresh(ByVal sCode As String) As Boolean
        mFormData.Code = sCode
        txtCode.Text = mFormData.Code

        Dim sSql As String
        sSql = ""
        sSql = sSql & "SELECT *"
        sSql = sSql & " FROM " & TBL_NAME
        ' The code is compared as a quoted string after escaping with CnvSQLData.
        sSql = sSql & " WHERE code ='" & gDB.CnvSQLData(mFormData.Code) & "'"

        Dim dt As DataTable
        dt = gDB.GetDataTable(sSql)

        If dt Is Nothing OrElse dt.Rows.Count < 1 Then
            MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If

        With dt.Rows(0)
            txtName.Text = .Item("cdname").ToString

            ' Any nonzero dep_type selects the second type option.
            If .Item("dep_type") = 0 Then
                optType0.Checked = True
            Else
                optType1.Checked = True
            End If

            ntxYears.Text = .Item("dep_years").ToString

            ' A value outside 0 to 2 leaves the rounding options in their designer state.
            Select Case .Item("dec_round")
                Case 0
                    optRound.Checked = True
                Case 1
                    optRoundUp.Checked = True
                Case 2
                    optRoundDown.Checked = True
            End Select

            txtBigo.Text = .Item("bigo").ToString
        End With

        dt.Dispose()

        ' Once any asset row references this code, pnlType is disabled so its controls cannot
        ' change. The other fields stay editable.
        If gDB.GetRowCount("assets", "dep_code='" & gDB.CnvSQLData(mFormData.Code) & "'") > 0 Then
            MyMsg("감가상각관리에서 사용중인 계정이므로 일부 항목은 수정할 수 없습니다.", "")
            pnlType.Enabled = False
        End If

        Return True
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ProcValidate() = False Then
            Return
        End If

        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                If ProcAddNew() = False Then
                    Return
                End If

                ' Set only in add mode. Callers receive the code and name joined by a NUL
                ' character, for example "7" & Chr(0) & "Vehicles".
                m_sResultText = txtCode.Text & Chr(0) & txtName.Text
            Case modMain_define.enmSaveMode.SM_EDIT
                If ProcEdit() = False Then
                    Return
                End If
        End Select

        RaiseEvent OnSaved(mFormData.SaveMode, Me)

        mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

        ' In continue mode the form stays open, and the save mode stays add, so each further save
        ' inserts a new row.
        If chkContinue.Checked Then
            ClearForm()

            txtName.Select()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function ProcValidate() As Boolean
        If Not mjCtlFunc.UI.ValidateEmpty(txtName, "계정과목명", False) Then
            Return False
        End If

        Return True
    End Function

    Private Function ProcAddNew() As Boolean
        Dim sSql As String
        Dim icode As Integer

        ' A return of -1 aborts the save without a message, and the form stays open.
        icode = gDB.GetNextSeq(TBL_NAME, "code", "", -1)
        If icode = -1 Then
            Return False
        End If

        'dep_type		0:정액  1:정율
        'dec_round		[ int ]				not null	default 0,            --0:반올림  1:올림  2:버림
        Dim idec_round As Integer

        ' If neither of the first two options is checked, the value falls through to 2.
        If optRound.Checked Then
            idec_round = 0
        ElseIf optRoundUp.Checked Then
            idec_round = 1
        Else
            idec_round = 2
        End If

        sSql = "INSERT INTO " & TBL_NAME
        sSql = sSql & " (code, cdname, dep_type, dep_years, dec_round, bigo)"
        sSql = sSql & " VALUES ("
        sSql = sSql & " " & icode
        sSql = sSql & ",'" & gDB.CnvSQLData(txtName.Text) & "'"
        ' IIf yields 0 for the first type option and 1 otherwise. The value is concatenated into
        ' the SQL unquoted.
        sSql = sSql & "," & IIf(optType0.Checked, 0, 1)
        sSql = sSql & "," & ntxYears.Value
        sSql = sSql & "," & idec_round
        sSql = sSql & ",'" & gDB.CnvSQLData(txtBigo.Text) & "'"
        sSql = sSql & ")"

        ' Zero affected rows is treated the same as an error.
        If gDB.ExecuteNonQuery(sSql) <= 0 Then
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        ' Storing the new code here lets btnSave_Click build ResultText from txtCode afterwards.
        txtCode.Text = icode
        mFormData.Code = icode

        Return True
    End Function

    Private Function ProcEdit() As Boolean
        Dim sSql As String

        'dec_round		[ int ]				not null	default 0,            --0:반올림  1:올림  2:버림
        Dim idec_round As Integer

        ' Uses the same option-to-number mapping as ProcAddNew, so both paths store identical
        ' rounding values.
        If optRound.Checked Then
            idec_round = 0
        ElseIf optRoundUp.Checked Then
            idec_round = 1
        Else
            idec_round = 2
        End If

        sSql = "UPDATE " & TBL_NAME & " SET"
        sSql = sSql & " cdname='" & gDB.CnvSQLData(txtName.Text) & "'"

        sSql = sSql & ",dep_type=" & IIf(optType0.Checked, 0, 1)
        sSql = sSql & ",dep_years=" & ntxYears.Value
        sSql = sSql & ",dec_round=" & idec_round
        sSql = sSql & ",bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"

        ' Targets the code loaded by DataRefresh, not the contents of txtCode.
        sSql = sSql & " WHERE code='" & gDB.CnvSQLData(mFormData.Code) & "'"

        If gDB.ExecuteNonQuery(sSql) <= 0 Then
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        Return True
    End Function

    Private m_sResultText As String

    ''' <summary>
    ''' Empty until an add completes. It is not reset by an edit or by ClearForm.
    ''' </summary>
    Public ReadOnly Property ResultText() As String
        Get
            Return m_sResultText
        End Get
    End Property

    ''' <summary>
    ''' Enter on any of the five option buttons is swallowed and moves focus to the next tab stop,
    ''' wrapping around at the end.
    ''' </summary>
    Private Sub optType0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles optType0.KeyPress, optType1.KeyPress, optRound.KeyPress, optRoundUp.KeyPress, optRoundDown.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Me.FindForm.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub optType1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optType1.CheckedChanged
        ' The rounding options are usable only while the second type is selected. Choosing the
        ' first type disables them, but their last checked value is still saved.
        pnlRound.Enabled = optType1.Checked
    End Sub
End Class
