' Lets a user add a child node under a parent or rename an existing node in the three-level
' codetree table. The mode, target code and root caption are passed in as one "\;"-separated
' string. On load, add mode reads the parent's level and ancestor names, while edit mode reads the
' node itself and derives its parent from it; both fill mParentItem and the path text. Saving
' validates the name, then inserts or updates, raises OnSaved, and either closes with OK or, when
' the continue box is ticked, clears the inputs for another entry.
Option Explicit On

Imports AMS
Imports System.Data.Common
Imports mjCtlDataGridView.clsDGV
Imports mjCtlFunc
Imports mjForms

Public Class frmItemSave

#Region " FIELD & CONSTRUCTOR "
    ''' <summary>
    ''' Positions of the values in InParam after the constructor's parameter string is split.
    ''' </summary>
    Private Enum eParamIn
        Code
        RootText
    End Enum

    Private mFormData As StructFormData
    Protected mClearControls As New ArrayList

    ''' <summary>
    ''' Parent of the node being added or edited; Lv is the parent's depth (0 for the root), and
    ''' PNames1/PNames2 carry the ancestor names copied into new rows.
    ''' </summary>
    Private mParentItem As StructParentItem
    Private Structure StructParentItem
        Dim Code As String
        Dim Lv As Int32
        Dim PNames1 As String
        Dim PNames2 As String
    End Structure


    Friend Sub New(ByVal eSaveMode As enmSaveMode, ByVal sParam As String)
        InitializeComponent()

        CommFrmInit(Me, True)

        mFormData.SaveMode = eSaveMode
        ' Splits on the two-character separator "\;"; the first part is the code and the second
        ' the root caption, matching eParamIn.
        mFormData.InParam = Split(sParam, "\;")

        If (eSaveMode = enmSaveMode.SM_ADDNEW) Then
            chkContinue.Visible = True
        End If

        '기본정보 입력컨트롤중 자료저장시 제외되는 컨트롤 추출
        For Each ctrl As Control In pnlContents.Controls
            If (TypeOf (ctrl) Is TextBox) Then
                mClearControls.Add(ctrl)
            End If
        Next

        ' txtPath shows the parent path, which stays the same across continued additions, so it is
        ' not cleared.
        mClearControls.Remove(txtPath)
    End Sub

    Private Sub ClearForm()
        mFormData.Code = ""

        For Each ctrl As Control In mClearControls
            ctrl.Text = ""
        Next
    End Sub


#End Region

#Region " EVENT PROCEDURE & MEMBER FUNCTION"
    Private Sub frmItemSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case mFormData.SaveMode
            Case enmSaveMode.SM_ADDNEW
                Me.Text = mFormData.InParam(eParamIn.RootText) & " - 『신규등록』" & vbTab
                If Not LoadParentItem(mFormData.InParam(eParamIn.Code)) Then
                    Me.Close()
                    Exit Sub
                End If

            Case enmSaveMode.SM_EDIT
                Me.Text = mFormData.InParam(eParamIn.RootText) & " - 『수정』" & vbTab
                If Not DataRefresh(mFormData.InParam(eParamIn.Code)) Then
                    Me.Close()
                    Exit Sub
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns False when the reader fails or no row matches, and Load then closes the form.
    ''' </summary>
    Private Function LoadParentItem(ByVal sPCode As String) As Boolean
        Dim RS As DbDataReader = Nothing
        Dim SQL, sPath As String

        mParentItem.Code = sPCode

        sPath = mFormData.InParam(eParamIn.RootText) & " > "

        ' A code is one leading character plus three 3-digit level segments; all-zero segments
        ' mean the root, which has no codetree row to read.
        If (sPCode.Substring(1) = "000000000") Then
            mParentItem.Lv = 0
        Else
            SQL = "select lv,pname1,pname2,pname3"
            SQL &= " from codetree"
            SQL &= " where code ='" & gDB.CnvSQLData(sPCode) & "'"
            If Not gDB.ExecuteReader(SQL, RS) Then Return False
            If Not RS.Read Then
                RS.Close()
                MyMsg("데이터를 찾을 수 없습니다.", "")
                Return False
            End If

            ' Appends pname1 through pname{lv}; a node's own name sits at its own level, so the
            ' parent's name ends the path.
            For i As Int32 = 1 To CType(RS("lv"), Integer)
                sPath &= RS("pname" & i.ToString) & " > "
            Next

            mParentItem.Lv = RS("lv").ToString
            mParentItem.PNames1 = RS("pname1").ToString
            mParentItem.PNames2 = RS("pname2").ToString

            RS.Close()
        End If

        txtPath.Text = sPath
        Return True
    End Function

    Private Function DataRefresh(ByVal sCode As String) As Boolean
        Dim DT As DataTable
        Dim SQL As String

        mFormData.Code = sCode
        txtCode.Text = mFormData.Code

        SQL = "select cdname,lv,pname1,pname2,pname3,pcode"
        SQL &= " from codetree"
        SQL &= " where code ='" & gDB.CnvSQLData(mFormData.Code) & "'"
        DT = gDB.GetDataTable(SQL)

        If DT Is Nothing OrElse DT.Rows.Count < 1 Then
            MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If

        With DT.Rows(0)
            Dim sPath As String = mFormData.InParam(eParamIn.RootText) & " > "

            ' Stops at lv-1 so the path shows only the ancestors, not the node being edited.
            For i As Int32 = 1 To CType(.Item("lv"), Integer) - 1
                sPath &= .Item("pname" & i.ToString) & " > "
            Next

            txtPath.Text = sPath

            txtName.Text = .Item("cdname").ToString

            ' The parent's level is one less than the node's, which ProcEdit uses to pick the
            ' pname column and code prefix.
            mParentItem.Code = .Item("pcode").ToString
            mParentItem.Lv = CType(.Item("lv"), Integer) - 1
            mParentItem.PNames1 = .Item("pname1").ToString
            mParentItem.PNames2 = .Item("pname2").ToString

        End With

        DT.Dispose()

        Return True
    End Function

    Public ReadOnly Property OutParam() As String()
        Get
            Return mFormData.OutParam
        End Get
    End Property

#End Region

#Region " SAVE "
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As enmSaveMode, ByVal frm As frmItemSave)
    Friend Event OnSaved As SavedEventHandler

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not ProcValidate() Then Exit Sub

        Select Case mFormData.SaveMode
            Case enmSaveMode.SM_ADDNEW
                If Not ProcAddNew() Then Exit Sub

            Case enmSaveMode.SM_EDIT
                If Not ProcEdit() Then Exit Sub
        End Select

        RaiseEvent OnSaved(mFormData.SaveMode, Me)
        clsForms.MyFloatMsg("자료가 저장되었습니다.")

        ' mParentItem is kept here, so the next save adds another sibling under the same parent.
        If (chkContinue.Checked) Then
            ClearForm()

            Me.txtName.Select()
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Function ProcValidate() As Boolean
        If Not UI.ValidateEmpty(txtName, "명칭", False) Then Return False
        Return True
    End Function

    Private Function ProcAddNew() As Boolean
        Dim SQL, sCode, sData As String
        Dim iMax As Int32
        Dim sNames(2) As String

        sData = Trim(txtName.Text)

        ' Takes the highest existing child code under the parent; with no children the parent's
        ' own code is used, whose child segment is "000", so the first child gets 001.
        sCode = gDB.GetMaxData("codetree", "code", "pcode='" & gDB.CnvSQLData(mParentItem.Code) & "'")
        If sCode = "" Then
            sCode = mParentItem.Code
        End If

        ' Example: parent A001000000 at Lv 1 with highest child A001005000 takes the segment "005"
        ' at index 4 and increments it to 006. It then keeps the prefix A001 and pads one zero
        ' segment, giving A001006000.
        sCode = sCode.Substring(mParentItem.Lv * 3 + 1, 3)
        sCode = Format(CType(sCode, Integer) + 1, "000")

        sCode = (mParentItem.Code).Substring(0, mParentItem.Lv * 3 + 1) & sCode
        If mParentItem.Lv < 2 Then sCode &= StrDup((2 - mParentItem.Lv) * 3, "0")

        sNames(0) = mParentItem.PNames1
        sNames(1) = mParentItem.PNames2
        sNames(2) = String.Empty
        ' The new node's name goes at its own level (the parent's Lv), after the inherited
        ' ancestor names; later levels stay empty.
        sNames(mParentItem.Lv) = sData

        iMax = gDB.GetNextSeq("codetree", "sortn", "pcode='" & gDB.CnvSQLData(mParentItem.Code) & "'", 999)
        ' -1 means no sort number was obtained, so nothing is inserted.
        If iMax = -1 Then Return False

        SQL = "insert into codetree (code,cdname,pcode,sortn,lv,pname1,pname2,pname3,reg_ucode) values ("
        SQL &= "'" & gDB.CnvSQLData(sCode) & "'"
        SQL &= ",'" & gDB.CnvSQLData(sData) & "'"
        SQL &= ",'" & gDB.CnvSQLData(mParentItem.Code) & "'"
        SQL &= ", " & iMax
        SQL &= ", " & mParentItem.Lv + 1
        SQL &= ",'" & gDB.CnvSQLData(sNames(0)) & "'"
        SQL &= ",'" & gDB.CnvSQLData(sNames(1)) & "'"
        SQL &= ",'" & gDB.CnvSQLData(sNames(2)) & "'"
        SQL &= ",'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "'"
        SQL &= ")"

        If gDB.ExecuteNonQuery(SQL) <= 0 Then
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If


        txtCode.Text = sCode
        mFormData.Code = sCode
        Return True
    End Function

    ''' <summary>
    ''' Renames the node first; only if that changes a row is the cascaded rename run, and the
    ''' cascade's row count is not checked.
    ''' </summary>
    Private Function ProcEdit() As Boolean
        Dim SQL As String
        Dim sName As String = Trim(txtName.Text)

        SQL = "update codetree set"
        SQL &= " cdname='" & gDB.CnvSQLData(sName) & "'"
        SQL &= ",reg_ucode='" & gDB.CnvSQLData(g_LoginUser.UserCode) & "'"
        SQL &= " where code='" & gDB.CnvSQLData(mFormData.Code) & "'"

        If gDB.ExecuteNonQuery(SQL) <= 0 Then
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        ' Every row whose code starts with this node's segments, meaning the node and its
        ' descendants, stores the name in pname{level}. For example, A001006000 at level 2 updates
        ' pname2 where code is like 'A001006%'.
        SQL = "update codetree set"
        SQL &= " pname" & (mParentItem.Lv + 1).ToString & "='" & gDB.CnvSQLData(sName) & "'"
        SQL &= " where code like '" & gDB.CnvSQLData(mFormData.Code.Substring(0, (mParentItem.Lv + 1) * 3 + 1)) & "%'"

        gDB.ExecuteNonQuery(SQL)   '하위항목에 대한 변경처리
        Return True
    End Function

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        ' When UI.MyMoveFocus reports it acted on the key, the key is marked handled so the text
        ' box does not process it again.
        If UI.MyMoveFocus(e.KeyCode, Me, sender) Then e.Handled = True
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged

    End Sub
#End Region
End Class
