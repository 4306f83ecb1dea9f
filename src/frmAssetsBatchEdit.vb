' Edits many asset records at once: the constructor receives the asset codes, and each checkbox
' enables one input control whose value is written to every listed asset. ProcBatchEdit builds a
' single UPDATE from the checked fields only, validates and confirms it, and reads the old rows
' first. After the update succeeds, it logs changes to item, department, zone, officer and user
' for each asset through CheckChanged. It then lets SaveImage write flagged pictures to every
' asset. On success the save button raises OnSaved and closes the dialog with OK; the close button
' returns Cancel without saving.
Imports mjLib
Imports mjLib.FileDir
Imports mjDBLibBase
Imports mjForms

Imports System.Drawing.Imaging

Public Class frmAssetsBatchEdit
    ' =================================================================================
    ' 외부에 변경사실을 알리기 위한 delegate 정의와 변수 선언
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As enmSaveMode, ByVal frm As Form)
    ''' <summary>
    ''' Raised only after ProcBatchEdit returns True and before the dialog closes, so handlers can
    ''' still read this form; the mode passed is always SM_BATCH.
    ''' </summary>
    Friend Event OnSaved As SavedEventHandler

    ' 변경로그를 위한 임시 변수
    Private Structure TextValues
        Dim itemCode As String
        Dim itemName As String
        Dim deptCode As String
        Dim deptName As String
        Dim zoneCode As String
        Dim zoneName As String
        Dim offrCode As String
        Dim offrName As String
        Dim userCode As String
        Dim userName As String
        Dim statCode As String
        Dim statName As String
    End Structure
    ''' <summary>
    ''' Holds the pre-update code and display name of one asset at a time; the logging loop in
    ''' ProcBatchEdit overwrites it for each asset before comparing.
    ''' </summary>
    Private m_sOldValues As TextValues

    ''' <summary>
    ''' New PictureBox(6) gives upper bound 6, so seven elements; the constructor fills indices 0 to
    ''' 5 with pic1 to pic6, and the selected tab index picks the slot.
    ''' </summary>
    Private m_pic() As PictureBox = New PictureBox(6) {}
    ''' <summary>
    ''' Per-slot flag set when a picture is loaded or cleared; SaveImage looks only at flagged
    ''' slots.
    ''' </summary>
    Private m_bImageTouch() As Boolean = New Boolean(6) {}
    ' =================================================================================

    Private arrList() As Long

    ''' <summary>
    ''' The code list is stored before InitializeComponent so the count label can be filled right
    ''' after the controls exist.
    ''' </summary>
    Public Sub New(ByVal arrList() As Long)
        Me.arrList = arrList

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        Me.lblCheckedAssetCnt.Text = arrList.Length.ToString

        '
        ' 이미지는 변경이벤트가 발생하면 DB에 저장해야한다.
        '
        For i As Integer = 0 To 5
            m_bImageTouch(i) = False
        Next

        ' Index i maps to picture i+1, matching tab i, so btnImageReg and btnImageDel can address
        ' the picture through tab1.SelectedIndex.
        m_pic(0) = Me.pic1
        m_pic(1) = Me.pic2
        m_pic(2) = Me.pic3
        m_pic(3) = Me.pic4
        m_pic(4) = Me.pic5
        m_pic(5) = Me.pic6

    End Sub

    ' =================================================================================

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Cancel tells the caller nothing was saved; OnSaved is not raised on this path.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ' 수정된 자료가 있다면, 변경로그 등록..
    Private Sub btnBatchSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchSave.Click
        ' 수정 처리
        If Me.ProcBatchEdit(arrList) Then
            ' 자산 업데이트 되었음을 외부에 알림
            RaiseEvent OnSaved(enmSaveMode.SM_BATCH, Me)

            ' Reached only when ProcBatchEdit returned True, which means the UPDATE touched at
            ' least one row.
            clsForms.MyFloatMsg("자료가 저장되었습니다.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ' =================================================================================

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each checkbox gates one editor; ProcBatchEdit reads the same checkboxes, so only checked
        ' fields reach the UPDATE whatever the editors hold.
        If Me.CheckBox1.Checked Then
            Me.txtSerialno.Enabled = True
        Else
            Me.txtSerialno.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Me.CheckBox2.Checked Then
            Me.fbItem.Enabled = True
        Else
            Me.fbItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to CheckStateChanged rather than CheckedChanged; for a two-state box
    ''' both fire on each toggle, so the behavior matches the others.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckStateChanged
        If Me.CheckBox3.Checked Then
            Me.txtName.Enabled = True
        Else
            Me.txtName.Enabled = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If Me.CheckBox4.Checked Then
            Me.txtModel.Enabled = True
        Else
            Me.txtModel.Enabled = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If Me.CheckBox6.Checked Then
            Me.txtSpec.Enabled = True
        Else
            Me.txtSpec.Enabled = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If Me.CheckBox7.Checked Then
            Me.dtpBuyDate.Enabled = True
        Else
            Me.dtpBuyDate.Enabled = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If Me.CheckBox8.Checked Then
            Me.txtBuyAmount.Enabled = True
        Else
            Me.txtBuyAmount.Enabled = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If Me.CheckBox9.Checked Then
            Me.fbDept.Enabled = True
        Else
            Me.fbDept.Enabled = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If Me.CheckBox10.Checked Then
            Me.fbZone.Enabled = True
        Else
            Me.fbZone.Enabled = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If Me.CheckBox11.Checked Then
            Me.fbOffr.Enabled = True
        Else
            Me.fbOffr.Enabled = False
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If Me.CheckBox12.Checked Then
            Me.fbUser.Enabled = True
        Else
            Me.fbUser.Enabled = False
        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If Me.CheckBox13.Checked Then
            Me.fbCust.Enabled = True
        Else
            Me.fbCust.Enabled = False
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If Me.CheckBox16.Checked Then
            Me.txtBigo.Enabled = True
        Else
            Me.txtBigo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox17 to CheckBox24 pair with txtAddItem1 to txtAddItem8; ProcBatchEdit finds them by
    ''' name as "CheckBox" &amp; (16 + i), so renaming either control breaks that lookup.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        If Me.CheckBox17.Checked Then
            Me.txtAddItem1.Enabled = True
        Else
            Me.txtAddItem1.Enabled = False
        End If
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        If Me.CheckBox18.Checked Then
            Me.txtAddItem2.Enabled = True
        Else
            Me.txtAddItem2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If Me.CheckBox19.Checked Then
            Me.txtAddItem3.Enabled = True
        Else
            Me.txtAddItem3.Enabled = False
        End If
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If Me.CheckBox20.Checked Then
            Me.txtAddItem4.Enabled = True
        Else
            Me.txtAddItem4.Enabled = False
        End If
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        If Me.CheckBox21.Checked Then
            Me.txtAddItem5.Enabled = True
        Else
            Me.txtAddItem5.Enabled = False
        End If
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        If Me.CheckBox22.Checked Then
            Me.txtAddItem6.Enabled = True
        Else
            Me.txtAddItem6.Enabled = False
        End If
    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        If Me.CheckBox23.Checked Then
            Me.txtAddItem7.Enabled = True
        Else
            Me.txtAddItem7.Enabled = False
        End If
    End Sub

    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        If Me.CheckBox24.Checked Then
            Me.txtAddItem8.Enabled = True
        Else
            Me.txtAddItem8.Enabled = False
        End If
    End Sub

    ' 일괄 수정크리
    Private Function ProcBatchEdit(ByVal arrList() As Long) As Boolean
        Dim i As Integer = 0
        Dim nCheckedCnt As Integer = 0
        ' bEmpty means every checked field validated so far is non-empty; once one check fails it
        ' stays False, because later checks run only while it is True.
        Dim bEmpty As Boolean = True

        ' Keeps the label of the first checked field only, which the confirmation prompt names.
        Dim sHistType As String = Nothing

        Dim sSql As String = Nothing
        Dim sPrior As String = Nothing
        Dim rst As DataTable

        ' 자산 입력창 유효성 검사
        sSql = "UPDATE assets SET "

        ' 품목
        If CheckBox2.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbItem.Text.Trim)
            End If
            ' nCheckedCnt decides the comma: the first assignment gets none. With item and name
            ' checked the text becomes "UPDATE assets SET itemcode='A',assetname='B'".
            If nCheckedCnt = 0 Then
                ' Validation looks at the displayed text, while the stored value is the selected
                ' code.
                sSql += "itemcode='" & gDB.CnvSQLData(fbItem.Code) & "'"
                sHistType = "품목"
            Else
                sSql += ",itemcode='" & gDB.CnvSQLData(fbItem.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 자산명
        If CheckBox3.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(txtName.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "assetname='" & gDB.CnvSQLData(txtName.Text) & "'"
                sHistType = "자산명"
            Else
                sSql += ",assetname='" & gDB.CnvSQLData(txtName.Text) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 모델명
        If CheckBox4.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(txtModel.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "modelname='" & gDB.CnvSQLData(txtModel.Text) & "'"
                sHistType = "모델명"
            Else
                sSql += ",modelname='" & gDB.CnvSQLData(txtModel.Text) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 규격
        If CheckBox6.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(txtSpec.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "spec='" & gDB.CnvSQLData(txtSpec.Text) & "'"
                sHistType = "규격"
            Else
                sSql += ",spec='" & gDB.CnvSQLData(txtSpec.Text) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 취득일자
        If CheckBox7.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(dtpBuyDate.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                ' The date goes in as the picker's displayed text, so the column receives whatever
                ' format the control shows.
                sSql += "buydate='" & dtpBuyDate.Text & "'"
                sHistType = "취득일자"
            Else
                sSql += ",buydate='" & dtpBuyDate.Text & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 취득금액
        If CheckBox8.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(txtBuyAmount.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                ' The amount is numeric, so it is appended without quotes.
                sSql += "buyamount= " & txtBuyAmount.Value
                sHistType = "취득가액"
            Else
                sSql += ",buyamount= " & txtBuyAmount.Value
            End If
            nCheckedCnt += 1
        End If

        ' 부서
        If CheckBox9.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbDept.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "deptcode='" & gDB.CnvSQLData(fbDept.Code) & "'"
                sHistType = "부서"
            Else
                sSql += ",deptcode='" & gDB.CnvSQLData(fbDept.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 위치
        If CheckBox10.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbZone.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "zonecode='" & gDB.CnvSQLData(fbZone.Code) & "'"
                sHistType = "위치"
            Else
                sSql += ",zonecode='" & gDB.CnvSQLData(fbZone.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 담당자
        If CheckBox11.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbOffr.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "offrcode='" & gDB.CnvSQLData(fbOffr.Code) & "'"
                sHistType = "담당자"
            Else
                sSql += ",offrcode='" & gDB.CnvSQLData(fbOffr.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 사용자
        If CheckBox12.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbUser.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "usercode='" & gDB.CnvSQLData(fbUser.Code) & "'"
                sHistType = "사용자"
            Else
                sSql += ",usercode='" & gDB.CnvSQLData(fbUser.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 구매처
        If CheckBox13.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(fbCust.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "custcode='" & gDB.CnvSQLData(fbCust.Code) & "'"
                sHistType = "구매처"
            Else
                sSql += ",custcode='" & gDB.CnvSQLData(fbCust.Code) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 비고
        If CheckBox16.Checked Then
            If bEmpty Then
                bEmpty = EmptyValidation(txtBigo.Text.Trim)
            End If
            If nCheckedCnt = 0 Then
                sSql += "bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"
                sHistType = "비고"
            Else
                sSql += ",bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 시리얼넘버
        If CheckBox1.Checked Then
            ' The serial number is not passed to EmptyValidation, so it can be saved empty.
            If nCheckedCnt = 0 Then
                sSql += "serialno='" & gDB.CnvSQLData(txtSerialno.Text) & "'"
                sHistType = "시리얼"
            Else
                sSql += ",serialno='" & gDB.CnvSQLData(txtSerialno.Text) & "'"
            End If
            nCheckedCnt += 1
        End If

        ' 사용자 추가항목 8개..
        ' 주의! i변수는 CheckBox와 textBox구하기 위한 계산용.. 변경하면 버그됨.. 꼭 유지할것..
        If nCheckedCnt = 0 Then
            ' reg_ucode is always added, so SET is never empty. With no box checked, the statement
            ' sets only reg_ucode, and no prompt appears before it runs.
            sSql += "reg_ucode='" & g_LoginUser.UserCode & "'"
        Else
            sSql += ",reg_ucode='" & g_LoginUser.UserCode & "'"
        End If

        For i = 1 To 8
            ' Controls are looked up by name inside pnlContents: i=1 gives CheckBox17, txtAddItem1
            ' and column ufield1; i=8 gives CheckBox24, txtAddItem8 and ufield8.
            Dim cb As CheckBox = CType(pnlContents.Controls("CheckBox" & (16 + i)), CheckBox)
            If cb.Checked Then
                If nCheckedCnt = 0 Then
                    ' The history label drops the caption's last character, so a 5-character
                    ' caption gives its first 4; this applies only when no earlier field was
                    ' checked.
                    sHistType = cb.Text.Substring(0, cb.Text.Length - 1)
                End If
                ' reg_ucode always comes first, so a comma is always needed here.
                sSql += ","

                ' The additional fields are not validated, so a checked but empty box writes an
                ' empty string.
                sSql += "ufield" & i & "='" & gDB.CnvSQLData(pnlContents.Controls("txtAddItem" & i).Text) & "'"
                nCheckedCnt += 1
            End If
        Next

        ' Complete
        sSql += " WHERE code IN ("
        ' Joins the codes with commas and closes the list on the last one; codes {5, 9, 12} give "
        ' WHERE code IN (5,9,12)".
        For i = 0 To arrList.Length - 1
            If i < arrList.Length - 1 Then
                sSql += arrList(i).ToString & ","
            Else
                sSql += arrList(i).ToString & ")"
            End If
        Next

        ' Validation runs only after the statement is built; a failed check returns here before
        ' any database access.
        If nCheckedCnt > 0 AndAlso Not bEmpty Then
            MessageBox.Show("체크된 항목은 필수 입력입니다.", "자산관리Pro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf nCheckedCnt > 0 AndAlso bEmpty Then
            ' Answering No returns False and leaves the form open with its inputs intact.
            If MessageBox.Show("『" & sHistType & "』를 포함한 총 " & nCheckedCnt & "개 항목에 대해 저장하시겠습니까?" & vbCrLf & vbCrLf & "선택된 자산목록이 일괄 수정됩니다.", "자산관리Pro", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If


        '
        ' 변경전 내역, DB Update 수행
        '
        sPrior = "SELECT * FROM assets WHERE code IN ("
        For i = 0 To arrList.Length - 1
            If i < arrList.Length - 1 Then
                sPrior += arrList(i).ToString & ","
            Else
                sPrior += arrList(i).ToString & ")"
            End If
        Next
        ' The old rows are read before the update so their previous codes remain available for
        ' logging; reading them afterward would return the new values.
        rst = gDB.GetDataTable(sPrior)

        ' A row count above zero counts as success; zero rows or a failed execution both show the
        ' same message.
        If gDB.ExecuteNonQuery(sSql) > 0 Then
            ' 변경전 데이터와 비교해 변경된 내역만 로깅..
            For i = 0 To arrList.Length - 1
                ' 변경이전 내역 수집(품목/부서/위치/담당자/사용자)
                Dim row As DataRow = rst.Select("code = " & arrList(i))(0)

                m_sOldValues.itemCode = row.Item("itemcode").ToString
                ' Item, department and zone names come from codetree, and officer and user names
                ' from local_user, which costs five scalar queries per asset.
                m_sOldValues.itemName = gDB.ExecuteScalar("SELECT cdname FROM codetree WHERE code = '" & gDB.CnvSQLData(row.Item("itemcode").ToString) & "'")
                m_sOldValues.deptCode = row.Item("deptcode").ToString
                m_sOldValues.deptName = gDB.ExecuteScalar("SELECT cdname FROM codetree WHERE code = '" & gDB.CnvSQLData(row.Item("deptcode").ToString) & "'")
                m_sOldValues.zoneCode = row.Item("zonecode").ToString
                m_sOldValues.zoneName = gDB.ExecuteScalar("SELECT cdname FROM codetree WHERE code = '" & gDB.CnvSQLData(row.Item("zonecode").ToString) & "'")
                m_sOldValues.offrCode = row.Item("offrcode").ToString
                m_sOldValues.offrName = gDB.ExecuteScalar("SELECT username FROM local_user WHERE code = '" & gDB.CnvSQLData(row.Item("offrcode").ToString) & "'")
                m_sOldValues.userCode = row.Item("usercode").ToString
                m_sOldValues.userName = gDB.ExecuteScalar("SELECT username FROM local_user WHERE code = '" & gDB.CnvSQLData(row.Item("usercode").ToString) & "'")

                ' 변경로그 삼입
                ' 품목
                If CheckBox2.Checked Then
                    ' Only these five code fields are logged; changes to name, model, spec, dates,
                    ' amount, customer, note, serial and additional fields are written without
                    ' history.
                    CheckChanged("품목 변경", m_sOldValues.itemCode, m_sOldValues.itemName, fbItem.Code, fbItem.Text, arrList(i))
                End If

                ' 부서
                If CheckBox9.Checked Then
                    CheckChanged("부서 변경", m_sOldValues.deptCode, m_sOldValues.deptName, fbDept.Code, fbDept.Text, arrList(i))
                End If

                ' 위치
                If CheckBox10.Checked Then
                    CheckChanged("위치 변경", m_sOldValues.zoneCode, m_sOldValues.zoneName, fbZone.Code, fbZone.Text, arrList(i))
                End If

                ' 담당자
                If CheckBox11.Checked Then
                    CheckChanged("담당자 변경", m_sOldValues.offrCode, m_sOldValues.offrName, fbOffr.Code, fbOffr.Text, arrList(i))
                End If

                ' 사용자
                If CheckBox12.Checked Then
                    CheckChanged("사용자 변경", m_sOldValues.userCode, m_sOldValues.userName, fbUser.Code, fbUser.Text, arrList(i))
                End If
            Next

            ' 이미지 변경사항 있다면 저장..
            SaveImage()

            ' Returned after the logging loop and SaveImage have run for every asset.
            Return True
        Else
            MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If
    End Function


    ' 항목검사
    Private Function EmptyValidation(ByVal args As String) As Boolean
        ' False only for the empty string; callers trim first, so whitespace-only input also
        ' counts as empty.
        If args.Equals("") Then
            Return False
        End If
        Return True
    End Function


    ' DB필드 변경유무 체크 / 로깅
    Private Sub CheckChanged(ByVal histType As String, ByVal oldCode As String, ByVal oldText As String, ByVal newCode As String, ByVal newText As String, ByVal assetcode As Long)
        ' Codes are compared rather than names, and the log records the old and new display text;
        ' CInt throws OverflowException if the asset code exceeds the Integer range.
        If oldCode <> newCode Then
            AssetHistorySave(CInt(assetcode), histType, oldText, newText)
        End If
    End Sub

    '---------------------------------------------------------------------------------
    ' 이미지 등록,  PREVIEW, DB 저장 
    Private Sub btnImageReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageReg.Click
        ' Using disposes the dialog when the handler ends, including the early Return.
        Using dlg As New OpenFileDialog
            dlg.Filter = "Image (*.png;*.jpg;*.bmp;*.gif)|*.png;*.jpg;*.bmp;*.gif|All Files|*.*"
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim img_size As Long = mjLib.FileDir.GetFileSize(dlg.FileName)
                ' The limit is 1024 * 1024 = 1,048,576 bytes; a file one byte larger is refused,
                ' and a negative size is refused too.
                If img_size > (1024 * 1024) OrElse img_size < 0 Then
                    MessageBox.Show("이미지 용량이 너무 큽니다." & vbCrLf & mjLib.FileDir.GetFileSizeHuman(1024 * 1024) & " 이하만 가능합니다.", "이미지 용량초과")
                    Return
                End If

                ' The selected tab index is the picture slot, so tab 0 is pic1 and tab 5 is pic6.
                ' The file is read into memory first, so it is not kept open while the image is alive.
                m_pic(Me.tab1.SelectedIndex).Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(dlg.FileName)))
                ' The picture's Tag keeps the source path of the chosen file.
                m_pic(Me.tab1.SelectedIndex).Tag = dlg.FileName
                ' Marks the slot so SaveImage writes it; nothing reaches the database until a
                ' batch save succeeds.
                m_bImageTouch(tab1.SelectedIndex) = True
            End If
        End Using
    End Sub


    Private Sub btnImageDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageDel.Click
        If MyYesNo("정말 이미지를 삭제하시겠습니까?", "이미지 삭제", False) = Windows.Forms.DialogResult.No Then
            Return
        End If

        ' This flags the slot, but SaveImage writes only slots whose image is not Nothing, so a
        ' cleared slot produces no database write for it.
        m_pic(Me.tab1.SelectedIndex).Image = Nothing
        m_bImageTouch(tab1.SelectedIndex) = True
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick, pic2.DoubleClick, pic3.DoubleClick, pic4.DoubleClick, pic5.DoubleClick, pic6.DoubleClick
        ' An empty picture box has nothing to preview.
        If CType(sender, PictureBox).Image Is Nothing Then Return
        ' The preview file sits at a fixed path in the application folder and is overwritten on
        ' each double-click, then opened with the shell's default handler for .png files.
        Dim sImagePath As String = g_sAppPath & "\image_preview.png"
        CType(sender, PictureBox).Image.Save(sImagePath, ImageFormat.Png)
        Process.Start(sImagePath)
    End Sub

    ' 변경된 이미지만 DB에 저장
    Private Function SaveImage() As Boolean
        ' 이미지 저장..
        Dim nPicCount As Integer = Me.tab1.TabCount
        ' i runs from 1 and names the column img1 to img6, while i - 1 indexes the arrays; a
        ' change on tab index 2 is written to column img3.
        For i As Integer = 1 To nPicCount ' pic 컨트롤은 1부터 시작해서 6까지 있음
            If m_bImageTouch(i - 1) Then
                If m_pic(i - 1).Image IsNot Nothing Then
                    ' 이미지 설정되어 있으면, update
                    For j As Integer = 0 To arrList.Length - 1
                        ' The same image is written once per asset, each call matching a single
                        ' code.
                        gDB.BlobUpdate("assets", "img" & i.ToString, "code=" & arrList(j), m_pic(i - 1).Image)
                    Next
                End If
            End If
        Next

        ' Returns True whatever happened inside the loop.
        Return True
    End Function
End Class
