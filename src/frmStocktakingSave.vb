' Dialog that saves a stocktaking header row and, when adding, copies the assets that match the
' chosen item, zone and department filters into the detail table. The constructor stores the save
' mode and splits the incoming parameter string. Load adds a mode label to the caption and, when
' editing, calls DataRefresh. Save validates, runs the mode's insert or edit, raises OnSaved, and
' then either clears the form for another entry or closes with OK. ProcAddNew_Sub depends on
' ProcAddNew having already stored the new header id in mFormData.Code.
Option Explicit On

Public Class frmStocktakingSave
    Private Enum eParamIn
        Code = 0
    End Enum

    Private Const TBL_NAME As String = "stocktaking_m"
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As System.Windows.Forms.Form)
    ''' <summary>
    ''' Raised only after a successful add or edit, before the form is cleared or closed, and
    ''' carries the save mode and this form.
    ''' </summary>
    Friend Event OnSaved As SavedEventHandler

    Private mFormData As modMain_define.StructFormData

    ''' <summary>
    ''' Filled once in the constructor with the TextBoxes that sit directly in pnlContents, and
    ''' blanked by ClearForm.
    ''' </summary>
    Protected mClearControls As New System.Collections.ArrayList

    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' common form init
        modMain.CommFrmInit(Me, True)

        mFormData.SaveMode = eSaveMode
        ' Splits on the two-character delimiter "\;", so "15\;x" gives ("15", "x"); element
        ' eParamIn.Code (0) is the record code.
        mFormData.InParam = Split(sParam, "\;")

        If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then chkContinue.Visible = True

        ' 초기화 대상 컨트롤 정리
        Dim control As Control
        For Each control In pnlContents.Controls
            If TypeOf control Is TextBox Then
                mClearControls.Add(control)
            End If
        Next
    End Sub

    Private Sub ClearForm()
        mFormData.Code = ""
        Dim obj As Object
        For Each obj In mClearControls
            CType(obj, System.Windows.Forms.Control).Text = ""
        Next
    End Sub

    Private Sub form_Load(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                Me.Text = Me.Text & " - 『신규등록』" & vbTab
            Case modMain_define.enmSaveMode.SM_EDIT
                Me.Text = Me.Text & " - 『수정』" & vbTab
                ' DataRefresh always returns True, so this Close is never reached.
                If Not DataRefresh(mFormData.InParam(eParamIn.Code)) Then Me.Close()
        End Select
    End Sub

    Private Function DataRefresh(ByVal sCode As String) As Boolean
        DataRefresh = True
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles btnSave.Click

        If Not ProcValidate() Then Exit Sub

        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW
                If Not ProcAddNew() Then Exit Sub
            Case modMain_define.enmSaveMode.SM_EDIT
                If Not ProcEdit() Then Exit Sub
        End Select
        RaiseEvent OnSaved(mFormData.SaveMode, Me)

        mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

        ' When continuing, the form stays open and DialogResult is left unset; only the collected
        ' TextBoxes and the stored code are reset.
        If chkContinue.Checked Then
            ClearForm()
            fbOffr.Select()
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function ProcValidate() As Boolean

        ProcValidate = False

        ' An empty item code means every item is counted at once; answering No returns False and
        ' puts focus on the item picker.
        If fbItem.Code = "" Then
            If modCommon.MyYesNo("품목전체를 한꺼번에 실사하시겠습니까?" & vbCrLf & vbCrLf & "실사품목 지정시 품목별로 실사처리를 하실수 있습니다.", "전체품목?", False) = System.Windows.Forms.DialogResult.No Then
                fbItem.Select()
                Exit Function
            End If
        End If

        ProcValidate = True

    End Function

    Private Function ProcAddNew() As Boolean
        Dim sql As String
        sql = "INSERT INTO " & TBL_NAME
        sql = sql & " (regdate, itemcode, zonecode, deptcode, offrcode, reg_ucode)"
        sql = sql & " VALUES ("

        ' Single quotes are doubled, so O'Neil becomes 'O''Neil'. Empty item, zone or department
        ' codes are written as NULL, while the officer and user codes are always quoted.
        sql = sql & " '" & Replace(dtpRegDate.Text, "'", "''") & "'"
        If fbItem.Code = "" Then
            sql = sql & ",NULL"
        Else
            sql = sql & ",'" & Replace(fbItem.Code, "'", "''") & "'"
        End If
        If fbZone.Code = "" Then
            sql = sql & ",NULL"
        Else
            sql = sql & ",'" & Replace(fbZone.Code, "'", "''") & "'"
        End If
        If fbDept.Code = "" Then
            sql = sql & ",NULL"
        Else
            sql = sql & ",'" & Replace(fbDept.Code, "'", "''") & "'"
        End If
        sql = sql & ",'" & Replace(fbOffr.Code, "'", "''") & "'"
        sql = sql & ",'" & Replace(g_LoginUser.UserCode, "'", "''") & "'"

        sql = sql & ")"

        ' When no row is affected, the function returns its default False, so btnSave_Click stops
        ' before OnSaved.
        If gDB.ExecuteNonQuery(sql) <= 0 Then
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Exit Function
        End If

        ' The generated header id is shown in txtCode and kept in mFormData.Code for the detail
        ' rows.
        txtCode.Text = gDB.GetInsertID().ToString()
        mFormData.Code = txtCode.Text

        ' 재물조사 기준 자료 생성
        ProcAddNew_Sub()

        Return True
    End Function

    Private Sub ProcAddNew_Sub()
        Dim sql As String
        Dim sqlWhere As String

        sqlWhere = ""

        ' 재물조사 대상 자산 등록
        sql = "INSERT INTO stocktaking_t"
        sql = sql & " (mcode, asetcode)"
        ' The header id is placed in the SQL unquoted, so every selected asset row gets that id as
        ' its mcode.
        sql = sql & " SELECT " & mFormData.Code & ",code FROM assets"

        If fbItem.Code <> "" Then
            sqlWhere = sqlWhere & " AND itemcode" & GetItemCodeWhere(fbItem.Code, False)
        End If
        If fbZone.Code <> "" Then
            sqlWhere = sqlWhere & " AND zonecode" & GetItemCodeWhere(fbZone.Code, False)
        End If
        If fbDept.Code <> "" Then
            sqlWhere = sqlWhere & " AND deptcode" & GetItemCodeWhere(fbDept.Code, False)
        End If

        If sqlWhere <> "" Then
            ' Each filter begins with " AND"; Substring(4) drops the first one, so " AND
            ' itemcode..." becomes " itemcode...". With no filters, every asset is copied.
            sql = sql & " WHERE" & sqlWhere.Substring(4)
        End If

        gDB.ExecuteNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Always returns True without writing anything, so an edit still raises OnSaved.
    ''' </summary>
    Private Function ProcEdit() As Boolean
        Return True
    End Function

End Class
