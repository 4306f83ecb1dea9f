''' <summary>
''' Resets the program's data after a yes/no prompt, logging each step and its deleted-row count to
''' the list box. Stocktaking and asset rows are always deleted. Employees, permissions, customers
''' and the department, location and item code trees are cleared only when their check boxes are
''' ticked. The select-all and deselect-all buttons set those boxes together. Other forms are closed
''' first, and the reset stops if that fails.
''' </summary>
Public Class frmDataClear

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub InitControls()

    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        Call InitControls()
    End Sub

    ''' <summary>
    ''' Only enabled check boxes placed directly in Panel1 are ticked; disabled ones keep their
    ''' current state.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click

        Dim ctlItem As Control

        For Each ctlItem In Panel1.Controls
            If ctlItem.Enabled = True Then
                If TypeOf ctlItem Is CheckBox Then
                    CType(ctlItem, CheckBox).Checked = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same rule as select all: disabled boxes are left unchanged.
    ''' </summary>
    Private Sub btnDeSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeSelectAll.Click

        Dim ctlItem As Control

        For Each ctlItem In Panel1.Controls
            If ctlItem.Enabled = True Then
                If TypeOf ctlItem Is CheckBox Then
                    CType(ctlItem, CheckBox).Checked = False
                End If
            End If
        Next
    End Sub

    Private Sub AddLog(ByVal sMsg As String)
        lstLog.Items.Add(sMsg)
    End Sub

    Private Sub InitAutoSequence(ByVal sTbl As String)

    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        ' Answering No exits before any form is closed or row is deleted.
        If MyYesNo("정말 데이터를 초기화하시겠습니까?", "데이터 초기화", False) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim lCnt As Integer

        lstLog.Items.Clear()
        ' If the other forms cannot all be closed, nothing has been deleted yet when this exits.
        If Not CloseAllForms(Me.Name) Then
            Exit Sub
        End If

        AddLog("초기화 시작...")

        AddLog("재물조사 삭제중...")
        lCnt = gDB.ExecuteNonQuery("DELETE FROM stocktaking_m")
        ' ExecuteNonQuery's result is the affected-row count, so deleting 120 rows logs "-> 120건
        ' 삭제".
        AddLog("  -> " & lCnt & "건 삭제")
        InitAutoSequence("stocktaking_m")
        ' A return of 1 is logged as a failure, but the reset carries on.
        If stocktakingLog(-1, -1, "삭제") = 1 Then
            AddLog("재물조사 로그 등록 실패")
        End If

        AddLog("자산정보 삭제중...")
        lCnt = gDB.ExecuteNonQuery("DELETE FROM assets")
        AddLog("  -> " & lCnt & "건 삭제")
        InitAutoSequence("assets")
        InitAutoSequence("asset_history")
        InitAutoSequence("asset_lend")
        InitAutoSequence("asset_memo")
        InitAutoSequence("asset_repair")

        If AssetsDeleteLog("-1") = 1 Then
            AddLog("자산정보 로그 등록 실패")
        End If

        If chkEmp.Checked = True Then
            AddLog("사원 삭제중...")
            ' Employee code '000000' and permission group '000' survive their deletes.
            lCnt = gDB.ExecuteNonQuery("DELETE FROM local_user WHERE code <> '000000'")
            AddLog("  -> " & lCnt & "건 삭제")
        End If

        If chkAuth.Checked = True Then
            AddLog("사원별 권한 삭제중...")
            lCnt = gDB.ExecuteNonQuery("DELETE FROM auths")
            AddLog("  -> " & lCnt & "건 삭제")

            AddLog("권한명 삭제중...")
            lCnt = gDB.ExecuteNonQuery("DELETE FROM authgroup WHERE code <> '000'")
            AddLog("  -> " & lCnt & "건 삭제")
        End If

        If chkCust.Checked = True Then
            AddLog("업체 삭제중...")
            lCnt = gDB.ExecuteNonQuery("DELETE FROM customer")
            AddLog("  -> " & lCnt & "건 삭제")
        End If

        If chkDept.Checked = True Then
            lCnt = ClearTreeCode("부서", "D")
        End If

        If chkZone.Checked = True Then
            lCnt = ClearTreeCode("위치", "Z")
        End If

        If chkItem.Checked = True Then
            lCnt = ClearTreeCode("품목", "I")
        End If

        AddLog("초기화 완료!")

        ' The message tells the user to exit the program and log in again.
        MyMsg("초기화가 완료되었습니다." & vbNewLine & vbNewLine & "프로그램을 종료하신 후, 다시 로그인해주시기 바랍니다.", "")

    End Sub

    ''' <summary>
    ''' Keeps only the smallest code with the given prefix and deletes the rest of that tree. For
    ''' example, with D001 and D002, D001 stays with sortn set to 1. The function returns the number
    ''' of codes deleted, or 0 when none match.
    ''' </summary>
    Private Function ClearTreeCode(ByVal sTitle As String, ByVal CodePre As String) As Integer

        Dim sCode As String
        Dim lCnt As Integer

        lCnt = 0

        AddLog(sTitle & " 삭제중...")

        sCode = gDB.ExecuteScalar("SELECT MIN(code) FROM codetree WHERE code LIKE '" & CodePre & "%'")
        If sCode <> "" Then
            ' Quotes are doubled so the kept code can sit inside the SQL string literals below.
            Dim sCodeSql As String = Replace(sCode, "'", "''")
            Select Case CodePre
                Case "D"
                    ' For departments, employees are moved to the kept code before the other
                    ' department codes are deleted.
                    gDB.ExecuteNonQuery("UPDATE local_user SET deptcode = '" & sCodeSql & "'")
            End Select
            lCnt = gDB.ExecuteNonQuery("DELETE FROM codetree WHERE code LIKE '" & CodePre & "%' AND code <> '" & sCodeSql & "'")
            AddLog("  -> " & lCnt & "건 삭제")

            gDB.ExecuteNonQuery("UPDATE codetree SET sortn = 1 WHERE code = '" & sCodeSql & "'")
        Else
            ' When no code with the prefix exists, the tree is left untouched.
            AddLog("  -> 오류발생! 최소코드 불명")
        End If
        Return lCnt
    End Function

End Class
