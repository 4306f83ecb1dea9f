' Registers handheld devices against a purchased licence count in g_iPDALicense, storing them in
' the pda_regist table and logging each change to pda_regist_history. When the form is shown it
' fills the grid of active devices, then connects through mjRAPI and reads the device ID into
' txtPdaID by way of the query button. Registering inserts a new row or reactivates an old one
' with its count raised, while unregistering sets reg_status to 0; both paths write a history row
' and refresh the grid. A row counts as active only when reg_status is 1, and the licence checks
' and the grid both use that rule.
Imports mjLib
Imports mjXmlConfig
Imports mjDBLibBase
Imports mjDBLibSQLite
Imports mjDBLibMySQL
Imports mjPDA
Imports mjForms

Public Class frmPdaRegist


    ' 등록수가 넘으면 등록 못하게 한다.
    Private m_PDA As mjRAPI

    ' PDA 등록수
    Private m_PDA_RegistCount As Integer = 10

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub InitControls()
        lblPdaLicense.Text = "    PDA 구매수: " & g_iPDALicense

        Dim lCount As Long

        ' Only active rows (reg_status = 1) use up licences, since unregistered rows stay in the
        ' table; with a licence of 5 and 5 active rows the button is disabled.
        lCount = gDB.GetRowCount("pda_regist", "reg_status = 1")
        lblPdaCount.Text = "    PDA 등록수: " & lCount

        If g_iPDALicense <= lCount Then
            btnRegist.Enabled = False
        Else
            btnRegist.Enabled = True
        End If

        InitGrid()
    End Sub


    Private Sub InitGrid()
        Me.dgList.SetMijinStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.eDefColor)
    End Sub

    Private Sub form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        InitControls()
    End Sub

    Private Sub frmPdaRegist_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The grid is filled before the device library is set up, so the active list shows even
        ' when Init or the connection fails.
        Refresh_Sheet()

        m_PDA = New mjRAPI()

        ' On failure registration is blocked and no connection or ID query happens, leaving
        ' txtPdaID empty.
        If m_PDA.Init() = False Then
            btnRegist.Enabled = False
            Exit Sub
        End If

        ' PDA 연결확인
        Me.lblDesc.Text = "PDA 연결중..."
        ' Refresh repaints the label at once, because the blocking connect call runs on the UI
        ' thread before the message loop could paint it.
        Me.lblDesc.Refresh()

        Windows.Forms.Cursor.Current = windows.Forms.Cursors.WaitCursor

        If m_PDA.DeviceConnect() = False Then
            Me.lblDesc.Text = "PDA 연결실패!"
        Else
            Me.lblDesc.Text = ""
            Me.lblPdaPath.Text = "PDA 작업경로: " + m_PDA.DevicePath()
            ' Reads the device ID straight away through the same handler the user can click.
            btnQuery.PerformClick()
        End If

        Windows.Forms.Cursor.Current = windows.Forms.Cursors.Default

    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click

        Me.lblDesc.Text = "장치ID 구하는중..."
        Me.lblDesc.Refresh()

        Windows.Forms.Cursor.Current = windows.Forms.Cursors.WaitCursor
        ' The ID lookup is given the application path; its result becomes the key used in every
        ' pda_regist query of the registration.
        Me.txtPdaID.Text = m_PDA.GetDeviceID(g_sAppPath)
        Windows.Forms.Cursor.Current = windows.Forms.Cursors.Default

        Me.lblDesc.Text = ""

    End Sub

    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        Dim qry As String

        If txtPdaID.Text = "" Then
            MyMsg("장치ID를 알 수 없습니다.", "")
            Exit Sub
        End If


        If txtPdaName.Text = "" Then
            MyMsg("PDA관리명이 입력되지 않았습니다.(예: 김대리PDA, 총무부PDA)", "")
            txtPdaName.Select()
            Exit Sub
        End If

        Dim lCount As Long

        ' Counts rows for this key whatever their status, to tell a first registration from a
        ' returning device; quotes are doubled so the ID can sit inside a SQL literal.
        lCount = gDB.GetRowCount("pda_regist", "pda_key='" & Replace(txtPdaID.Text, "'", "''") & "'")

        ' The licence limits the devices that are active now, as in InitControls.
        If g_iPDALicense <= gDB.GetRowCount("pda_regist", "reg_status = 1") Then
            MyMsg("PDA등록 가능수를 초과하였습니다." & vbNewLine _
                & "PDA 사용 라이센스를 추가 구매 하셔야 가능합니다." & vbNewLine & vbNewLine _
                & "문의: 1500-0000", "")
            Exit Sub
        End If

        ' A known key is either active now, which is refused, or inactive, which may be
        ' reactivated after confirmation.
        If lCount > 0 Then
            lCount = gDB.GetRowCount("pda_regist", "pda_key='" & Replace(txtPdaID.Text, "'", "''") & "' AND reg_status = 1")

            If lCount > 0 Then
                MyMsg("현재 사용중인 장비입니다.", "")
                Exit Sub
            Else
                If MyYesNo("등록된 이력이 있는 장비입니다." & vbNewLine & "다시 등록하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                Dim dt As DataTable
                dt = gDB.GetDataTable("SELECT * FROM pda_regist WHERE pda_key = '" & Replace(txtPdaID.Text, "'", "''") & "'")
                If dt.Rows.Count > 0 Then
                    ' With the limit of 10, a row whose count is 10 is refused, while a row at 9
                    ' is updated to 10 below.
                    If Val(dt.Rows(0).Item("count")) >= m_PDA_RegistCount Then
                        MyMsg("해당 장비는 등록횟수가 " & m_PDA_RegistCount & "회를 초과하여 재등록이 불가능합니다.", "")
                        dt.Dispose()
                        Exit Sub
                    End If
                End If
                dt.Dispose()


                ' 등록수 증가. 
                qry = ""
                ' Reactivation reuses the existing row, so the key keeps a single row and its
                ' count carries over between registrations.
                qry = qry & " UPDATE pda_regist  SET "
                qry = qry & " reg_status = 1 , "
                qry = qry & " count = count + 1 , "
                qry = qry & " pda_name = '" & Replace(txtPdaName.Text, "'", "''") & "'"
                qry = qry & " WHERE pda_key = '" & Replace(txtPdaID.Text, "'", "''") & "'"


            End If
        Else
            qry = ""
            ' A first registration sets only key and name; reg_status and count are left to the
            ' table's column defaults.
            qry = qry & " INSERT INTO pda_regist"
            qry = qry & " (pda_key, pda_name)"
            qry = qry & " VALUES"
            qry = qry & " ("
            qry = qry & " '" & Replace(txtPdaID.Text, "'", "''") & "'"
            qry = qry & ",'" & Replace(txtPdaName.Text, "'", "''") & "'"
            qry = qry & " )"
        End If


        ' A result of 0 means no row was written, and the history entry is then skipped.
        If gDB.ExecuteNonQuery(qry) = 0 Then
            MyMsg("장비 등록을 실패하였습니다.", "")
            Exit Sub
        End If


        '이력등록
        qry = ""
        qry = qry & " INSERT INTO pda_regist_history"
        qry = qry & " (device_id, reg_status, registdate)"
        qry = qry & " VALUES"
        qry = qry & " ("
        qry = qry & " '" & Replace(txtPdaID.Text, "'", "''") & "'"
        ' Status 1 marks a registration in the history; unregistering writes 0.
        qry = qry & ", " & Val("1")
        qry = qry & ",'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'"
        qry = qry & " )"

        If gDB.ExecuteNonQuery(qry) = 0 Then
            MyMsg("장비 등록을 실패하였습니다.", "")
            Exit Sub
        End If

        ' Recounts active rows so the button reflects the licence after this registration.
        lCount = gDB.GetRowCount("pda_regist", "reg_status = 1")
        lblPdaCount.Text = "    PDA 등록수: " & lCount

        If g_iPDALicense <= lCount Then
            btnRegist.Enabled = False
        Else
            btnRegist.Enabled = True
        End If

        clsForms.MyFloatMsg("등록하였습니다.")
        Refresh_Sheet()

    End Sub


    Private Sub Refresh_Sheet()
        Dim sSql As String

        ' remaincount is the limit minus the row's count, for example 10 - 3 = 7; only active rows
        ' are listed, in idx order.
        sSql = "SELECT *, " & m_PDA_RegistCount & " - count AS remaincount FROM pda_regist"
        sSql = sSql & " WHERE reg_status = 1 "
        sSql = sSql & " ORDER BY idx"

        mjCtlDataGridView.modDataGridView.SqlToDataGrid(gDB, sSql, dgList, "")

        ' The label is set from the grid rows, which are the same active rows the licence check
        ' counts.
        lblPdaCount.Text = "    PDA 등록수: " & dgList.RowCount

    End Sub

    Private Sub btnRecDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecDel.Click
        If dgList.CurrentRow Is Nothing OrElse dgList.CurrentRow.Index < 0 Then
            MyMsg("삭제할 자료를 선택하세요.", "")
            Exit Sub
        End If

        If dgList.RowCount < 0 Then
            MyMsg("삭제할 자료가 없습니다.", "")
            Exit Sub
        End If
        If MyYesNo("동일한 기기로 최대 " & m_PDA_RegistCount & "회까지 등록이 가능합니다." & vbNewLine & "해당 PDA의 등록을 해제하시겠습니까" _
            & vbNewLine & vbNewLine & "잔여등록횟수: " _
            & dgList.Rows(dgList.CurrentRow.Index).Cells("remaincount").Value, "", False) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' A second confirmation is asked when remaincount equals the limit, that is when the row's
        ' count is 0.
        If dgList.Rows(dgList.CurrentRow.Index).Cells("remaincount").Value = m_PDA_RegistCount Then
            If MyYesNo("동일한 기기로 최대 " & m_PDA_RegistCount & "회까지 등록이 가능합니다." & vbNewLine & "장치등록 해제시 더 이상 등록이 불가능합니다." & vbNewLine & "계속 진행하시겠습니까?", "", False) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        ' The row stays in the table with reg_status 0, so its count is kept for a later
        ' reactivation and it no longer uses a licence.
        gDB.ExecuteNonQuery(" UPDATE pda_regist SET reg_status = 0 WHERE pda_key = '" _
            & Replace(dgList.Rows(dgList.CurrentRow.Index).Cells("pda_key").Value & "", "'", "''") & "'")

        Dim qry As String
        '이력등록
        qry = ""
        qry = qry & " INSERT INTO pda_regist_history"
        qry = qry & " (device_id, reg_status, registdate)"
        qry = qry & " VALUES"
        qry = qry & " ("
        qry = qry & " '" & Replace(dgList.Rows(dgList.CurrentRow.Index).Cells("pda_key").Value & "", "'", "''") & "'"
        qry = qry & ", " & Val("0")
        qry = qry & ",'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'"
        qry = qry & " )"

        gDB.ExecuteNonQuery(qry)

        clsForms.MyFloatMsg("삭제하였습니다.")
        Refresh_Sheet()
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The delete button is visible only on tabs other than the first.
        If TabControl1.SelectedIndex = 0 Then
            btnRecDel.Visible = False
        Else
            btnRecDel.Visible = True
        End If
    End Sub
End Class
