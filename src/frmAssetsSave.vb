' Edits one row of the assets table in one of three modes chosen by the constructor: add, edit, or
' copy of an existing row into a new one. The constructor splits the parameter string. Load then
' sets up labels and picture slots, and either pre-fills lookups or loads the row through
' DataRefresh; Shown focuses the control for a requested column. Saving runs ProcValidate, then
' ProcAddNew or ProcEdit, which build SQL text from the controls and end with SaveImage for the
' picture tabs. The row code in mFormData, the before-edit snapshot in m_sOldValues and the
' per-tab touch flags carry state from loading to saving, and a successful save raises OnSaved and
' either clears the form for another entry or closes with OK.
Imports mjCtlFunc
Imports mjDBLibBase.mjDBFunc

Public Class frmAssetsSave

    Const TBL_NAME As String = "assets"
    ''' <summary>
    ''' Subscribers receive the save mode and this form after each successful save, before the form
    ''' clears or closes.
    ''' </summary>
    Friend Delegate Sub SavedEventHandler(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal frm As Form)
    Friend Event OnSaved As SavedEventHandler

    ''' <summary>
    ''' Holds the save mode, the split input parameters and the code of the row being edited; Code
    ''' is empty until a row is loaded in edit mode or inserted.
    ''' </summary>
    Dim mFormData As modMain_define.StructFormData
    ''' <summary>
    ''' Filled once in the constructor with the TextBoxes that sit directly in pnlContents;
    ''' ClearForm empties only these, not controls nested deeper or of other types.
    ''' </summary>
    Protected mClearControls As New ArrayList
    ''' <summary>
    ''' Set only after an add or copy save, as the new code and the asset name joined by a null
    ''' character, and read through ResultText.
    ''' </summary>
    Dim m_sResultText As String     '신규등록형태(초기값으로 사용)

    '수정 전 값. 변경 여부를 판단한다.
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
    ''' Filled by DataRefresh in edit mode only; ProcValidate and ProcEdit compare it with the
    ''' current controls to gate status changes, set enddate and write history entries. In add and
    ''' copy modes it stays empty.
    ''' </summary>
    Dim m_sOldValues As TextValues

    ''' <summary>
    ''' Positions inside mFormData.InParam after the parameter string is split; Shown reads position
    ''' 1 as a column name to focus.
    ''' </summary>
    Private Enum eParamIn As Integer
        Code = 0
        FirstTabID = 1
        Item = 2
        Zone = 3
        Dept = 4
    End Enum

    Dim cfgFile As mjXmlConfig.XmlConfig

    ''' <summary>
    ''' One flag per picture tab, set when the user loads or deletes an image or when a copy loads
    ''' one; SaveImage writes only flagged tabs that still hold an image.
    ''' </summary>
    Dim m_bImageTouch(6) As Boolean '이미지를 터치 했는가?
    ''' <summary>
    ''' Filled in InitColtrols with pic1 to pic6 so tab index N maps to m_pic(N); anything that
    ''' touches pictures must run after that.
    ''' </summary>
    Dim m_pic(6) As PictureBox

    Friend Sub New(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String)
        InitializeComponent()

        Call modMain.CommFrmInit(Me, True)

        mFormData.SaveMode = eSaveMode
        ' Split uses the literal two-character separator, so "57\;assetname" gives InParam(0) =
        ' "57" and InParam(1) = "assetname". In add mode Load indexes positions 2 to 4, so the
        ' string must split into at least five parts.
        mFormData.InParam = Split(sParam, "\;")

        If eSaveMode = modMain_define.enmSaveMode.SM_ADDNEW Then
            chkContinue.Visible = True
        End If

        ' With the auto barcode option on, a new form starts with a generated barcode; copy mode
        ' generates another in DataRefresh, while edit mode overwrites it with the stored one.
        If CBool(GetOptionValue("chkAutoBarcode", "False")) = True Then txtBarcode.Text = newBarcode()


        'cmbAssetStat
        FillAssetCodes(Me.cmbAssetStat, False)

        '접근가능한 컨트롤만리스트에.(텍스트박스만)
        For Each ctl As Control In pnlContents.Controls
            If TypeOf ctl Is TextBox Then
                mClearControls.Add(ctl)
            End If
        Next
    End Sub

    'barcode신규생성
    Private Function newBarcode()
        ' The AutoBcodeLen option picks the length passed to GetNextCodeNum for the bcode column:
        ' "0" gives 6, "1" gives 8, "2" gives 10, "3" gives 13; any other value leaves the length
        ' at zero.
        Dim nCnt As Long
        Dim nStat As String = GetOptionValue("AutoBcodeLen", "0")

        If nStat = "0" Then
            nCnt = 6
        ElseIf nStat = "1" Then
            nCnt = 8
        ElseIf nStat = "2" Then
            nCnt = 10
        ElseIf nStat = "3" Then
            nCnt = 13
        End If
        Return gDB.GetNextCodeNum(TBL_NAME, "bcode", nCnt, "")
    End Function

    Private Sub ClearForm()
        ' Drops the code of the row just written so the next entry starts without one; the save
        ' mode is unchanged, so the next save inserts again.
        mFormData.Code = ""

        For Each ctl As Control In mClearControls
            ctl.Text = ""
        Next

        ' Also resets the touch flags so the next save writes no picture left from the previous
        ' entry.
        For i As Integer = 0 To 5
            m_bImageTouch(i) = False
            m_pic(i).Image = Nothing
        Next
    End Sub

    '컨트롤 변경
    Private Sub InitColtrols()
        '입력항목의 경우 품목설정값을 따라감.
        For n As Integer = 1 To 3
            ' The first three rename settings supply label captions; g_RenFids(1) also names the
            ' serial field in the uniqueness message.
            CType(pnlContents.Controls("lblRenItem" & n.ToString), Label).Text = "    " & g_RenFids(n - 1).itemName & ":"
        Next
        For n As Integer = 1 To 8
            ' Extra fields turned off in g_AddFids hide both label and box, but DataRefresh and
            ' the saves still read and write all eight boxes.
            If (g_AddFids(n - 1).isShown = False) Then
                CType(pnlContents.Controls("lblAddItem" & n.ToString), Label).Visible = False
                CType(pnlContents.Controls("txtAddItem" & n.ToString), TextBox).Visible = False
            Else
                CType(pnlContents.Controls("lblAddItem" & n.ToString), Label).Text = "    " & g_AddFids(n - 1).itemName & ":"
            End If
        Next
        For n As Integer = 1 To 2
            ' Restores the uniqueness check boxes from local settings written by chkUniq1_Click;
            ' only the exact text "True" checks a box.
            If GetLocalSetting("UQ_ASSET_" & n.ToString, "False") = "True" Then
                CType(pnlContents.Controls("chkUniq" & n.ToString), CheckBox).Checked = True
            End If
        Next


        For i As Integer = 0 To 5
            m_bImageTouch(i) = False
        Next


        ' Must be set before DataRefresh, which form_Load calls after this method, since loading
        ' images indexes m_pic.
        m_pic(0) = pic1
        m_pic(1) = pic2
        m_pic(2) = pic3
        m_pic(3) = pic4
        m_pic(4) = pic5
        m_pic(5) = pic6

        ' Without the asset management permission the form still opens and shows data but cannot
        ' save.
        If GetAuthUser("mnuAssetManage", True) = False Then
            btnSave.Enabled = False
        End If

    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitColtrols()

        Select Case (mFormData.SaveMode)
            Case modMain_define.enmSaveMode.SM_ADDNEW
                Me.Text &= " - 『신규등록』" & vbTab
                ' Add mode can open with item, zone and dept preselected; an empty part leaves
                ' that lookup blank.
                If mFormData.InParam(eParamIn.Item) <> "" Then
                    fbItem.FindName(mFormData.InParam(eParamIn.Item))
                End If
                If mFormData.InParam(eParamIn.Zone) <> "" Then
                    fbZone.FindName(mFormData.InParam(eParamIn.Zone))
                End If
                If mFormData.InParam(eParamIn.Dept) <> "" Then
                    fbDept.FindName(mFormData.InParam(eParamIn.Dept))
                End If

            Case modMain_define.enmSaveMode.SM_EDIT
                Me.Text &= " - 『수정』" & vbTab
                ' A row that cannot be loaded closes the form at once, in both edit and copy
                ' modes.
                If DataRefresh(mFormData.InParam(eParamIn.Code)) = False Then
                    Me.Close()
                    Exit Sub
                End If

            Case modMain_define.enmSaveMode.SM_COPY
                Me.Text &= " - 『복사』" & vbTab
                If DataRefresh(mFormData.InParam(eParamIn.Code)) = False Then
                    Me.Close()
                    Exit Sub
                End If

        End Select
    End Sub

    '선택된 데이터를 화면에 복원시킨다.
    Private Function DataRefresh(ByVal sCode As String) As Boolean
        ' In copy mode the code is not taken, so mFormData.Code stays empty and the save goes
        ' through ProcAddNew as a new row.
        If mFormData.SaveMode <> modMain_define.enmSaveMode.SM_COPY Then
            mFormData.Code = sCode
            txtCode.Text = mFormData.Code
        End If

        Dim sSQL As String
        sSQL = ""
        sSQL += "SELECT *"
        sSQL += " FROM assets"
        ' Val turns the code into a number before it enters the SQL, e.g. "57" gives "WHERE code
        ' =57".
        sSQL += " WHERE code =" & Val(sCode)

        Dim tbl As DataTable
        tbl = gDB.GetDataTable(sSQL)
        If tbl Is Nothing OrElse tbl.Rows.Count < 1 Then
            MyMsg("데이터를 찾을 수 없습니다.", "")
            Return False
        End If
        Dim rw As DataRow
        rw = tbl.Rows(0)

        fbItem.FindName(rw.Item("itemcode").ToString)
        txtName.Text = rw.Item("assetname").ToString
        txtModel.Text = rw.Item("modelname").ToString
        txtSerial.Text = rw.Item("serialno").ToString
        txtSpec.Text = rw.Item("spec").ToString

        dtpBuyDate.Text = rw.Item("buydate").ToString
        txtBuyAmount.Text = rw.Item("buyamount").ToString

        fbDept.FindName(rw.Item("deptcode").ToString)
        fbZone.FindName(rw.Item("zonecode").ToString)
        fbOffr.FindName(rw.Item("offrcode").ToString)
        fbUser.FindName(rw.Item("usercode").ToString)
        fbCust.FindName(rw.Item("custcode").ToString)

        ' The stored status number is cast to enmAssetStatType before being selected in the combo.
        cmbAssetStat.SelectedValue = CType(CInt(rw.Item("usestat")), modMain_define.enmAssetStatType)
        txtBarcode.Text = rw.Item("bcode").ToString
        txtBigo.Text = rw.Item("bigo").ToString

        Dim tabCnt As Integer
        ' Picture columns img1, img2 and so on follow tab order; the tab count must not exceed the
        ' six picture boxes held in m_pic.
        For tabCnt = 1 To tab1.TabCount
            If IsDBNull(rw.Item("img" & tabCnt)) = False Then
                m_pic(tabCnt - 1).Image = System.Drawing.Image.FromStream(BlobToStream(rw.Item("img" & tabCnt)))
                ' A copy must write the loaded pictures onto the new row, so they are flagged as
                ' touched; in edit mode they stay unflagged and are not rewritten.
                If mFormData.SaveMode = modMain_define.enmSaveMode.SM_COPY Then
                    m_bImageTouch(tabCnt - 1) = True
                End If
            End If
        Next

        'inputBox
        For tabCnt = 1 To 8
            ' Each extra box txtAddItemN takes column ufieldN, for all eight even when hidden.
            pnlContents.Controls.Item("txtAddItem" & CType(tabCnt, String)).Text = rw.Item("ufield" & CType(tabCnt, String)).ToString
        Next

        '변경여부확인용. 만약 수정일 경우만 사용.
        If mFormData.SaveMode <> modMain_define.enmSaveMode.SM_COPY Then
            ' Captured after the lookups and combo are filled, so codes and display texts reflect
            ' what FindName resolved.
            m_sOldValues.itemCode = fbItem.Code
            m_sOldValues.deptCode = fbDept.Code
            m_sOldValues.zoneCode = fbZone.Code
            m_sOldValues.offrCode = fbOffr.Code
            m_sOldValues.userCode = fbUser.Code
            m_sOldValues.statCode = cmbAssetStat.SelectedValue
            '
            m_sOldValues.itemName = fbItem.Text
            m_sOldValues.deptName = fbDept.Text
            m_sOldValues.zoneName = fbZone.Text
            m_sOldValues.offrName = fbOffr.Text
            m_sOldValues.userName = fbUser.Text
            m_sOldValues.statName = cmbAssetStat.Text
        End If

        tbl.Dispose()

        ' Marks the copied serial and barcode as edited for the uniqueness checks in ProcValidate;
        ' with auto barcode on, a generated barcode replaces the copied one and its flag is
        ' cleared.
        If mFormData.SaveMode = modMain_define.enmSaveMode.SM_COPY Then
            '유니크용
            txtSerial.Modified = True
            txtBarcode.Modified = True
            If CBool(GetOptionValue("chkAutoBarcode", "False")) = True Then
                txtBarcode.Modified = False
                txtBarcode.Text = newBarcode()
            End If
        End If

        Return True
    End Function

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing without saving returns Cancel; a save in continue mode leaves the form open
        ' until the user closes it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ProcValidate() = False Then Exit Sub
        Select Case mFormData.SaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW, modMain_define.enmSaveMode.SM_COPY
                If ProcAddNew() = False Then Exit Sub
                ' ProcAddNew has already written the new code into txtCode, so the result carries
                ' the inserted row's code.
                m_sResultText = txtCode.Text & vbNullChar & txtName.Text
            Case modMain_define.enmSaveMode.SM_EDIT
                If ProcEdit() = False Then Exit Sub
        End Select

        ' Raised once per successful save, including each save in continue mode.
        RaiseEvent OnSaved(mFormData.SaveMode, Me)
        Call mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

        ' Continue mode clears the collected text boxes and the pictures, then puts the cursor on
        ' the name for the next entry.
        If chkContinue.Checked = True Then
            Call ClearForm()
            If CBool(GetOptionValue("chkAutoBarcode", "False")) = True Then txtBarcode.Text = newBarcode()
            txtName.Select()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function ProcValidate() As Boolean
        ' Item, name, dept and zone are required; the first empty one stops validation.
        If ValidateEmpty(fbItem, "품목", False) = False Then Return False
        If ValidateEmpty(txtName, "자산명", False) = False Then Return False
        If ValidateEmpty(fbDept, "부서", False) = False Then Return False
        If ValidateEmpty(fbZone, "위치", False) = False Then Return False

        '유니크체크(시리얼, 바코드)
        Dim sWhere As String
        ' The row's own code is excluded so an edited record does not collide with itself, e.g.
        ' code 57 gives "code <> 57".
        sWhere = "code <> " & Val(txtCode.Text)
        ' Each check runs only when its box is ticked; the serial check uses the renamed caption
        ' from g_RenFids(1).
        If chkUniq1.Checked = True AndAlso ModValidateUniq(txtSerial, g_RenFids(1).itemName, True, TBL_NAME, "serialno", sWhere) = False Then Return False
        If chkUniq2.Checked = True AndAlso ModValidateUniq(txtBarcode, "바코드", True, TBL_NAME, "bcode", sWhere) = False Then Return False

        '상태변경유효성.
        If mFormData.SaveMode = modMain_define.enmSaveMode.SM_ADDNEW _
        OrElse mFormData.SaveMode = modMain_define.enmSaveMode.SM_COPY _
        OrElse m_sOldValues.statCode <> cmbAssetStat.SelectedValue Then

            ' New and copied rows always check the chosen status; an edit checks it only when the
            ' status differs from the loaded one, and then first requires the old code to be "0",
            ' "12", "20" or "21", so old codes "10" and "11" block the change until handled on
            ' another screen.
            If mFormData.SaveMode = modMain_define.enmSaveMode.SM_EDIT Then
                '설정값과 비교하여 유효성 부여
                Select Case m_sOldValues.statCode
                    Case "0", "12", "20", "21"
                    Case "10" : MyMsg("[수리]를 완료해야 다른 상태로 변경이 가능합니다." & vbNewLine & vbNewLine & _
                                      "수리내역에서 [수리완료]처리 바랍니다.", "") : Return False
                    Case "11" : MyMsg("[대여]중인 상태는 반납처리를 해야 다른 상태로 변경이 가능합니다." & vbNewLine & vbNewLine & _
                                      "대여내역에서 [반납]처리 바랍니다.", "") : Return False
                    Case Else : MyMsg("정의되지 않은 상태코드입니다. 개발사에 문의바랍니다.", "") : Return False
                End Select
            End If

            ' Only CD_USE, CD_NOTUSE, CD_LOSS and CD_DEL may be chosen here; CD_REPAIR and CD_LEND
            ' are rejected with a message pointing to the screens that set them.
            Select Case cmbAssetStat.SelectedValue
                Case modMain_define.enmAssetStatType.CD_USE, modMain_define.enmAssetStatType.CD_NOTUSE, _
                     modMain_define.enmAssetStatType.CD_LOSS, modMain_define.enmAssetStatType.CD_DEL
                    'OK
                Case modMain_define.enmAssetStatType.CD_REPAIR : MyMsg("[수리]상태는 직접선택할 수 없습니다." & vbNewLine & vbNewLine & _
                                "수리내역에서 신규등록시 상태가 자동으로 변경됩니다.", "") : Return False      '수리
                Case modMain_define.enmAssetStatType.CD_LEND : MyMsg("[대여]상태는 직접선택할 수 없습니다." & vbNewLine & vbNewLine & _
                                "대여내역에서 신규등록시 상태가 자동으로 변경됩니다.", "") : Return False      '대여
                Case Else : MyMsg("정의되지 않은 상태코드입니다. 개발사에 문의바랍니다.", "") : Return False
            End Select
        End If

        Return True
    End Function

    Private Function ProcAddNew() As Boolean
        Dim nAffect As Integer
        Dim sSQL As String
        ' The column list and the value list below must stay in the same order: seventeen fixed
        ' columns followed by ufield1 to ufield8.
        sSQL = "INSERT INTO assets"
        sSQL += " (assetname, modelname"
        sSQL += ", itemcode, zonecode, deptcode, offrcode, usercode, custcode"
        sSQL += ", serialno, spec, bcode, usestat"
        sSQL += ", buydate, buyamount, bigo, reg_ucode, enddate"
        For i As Integer = 1 To 8
            sSQL += ",ufield" & CType(i, String)
        Next
        sSQL += ")"
        sSQL += " VALUES ("

        sSQL += " '" & gDB.CnvSQLData(txtName.Text) & "'"
        sSQL += ",'" & gDB.CnvSQLData(txtModel.Text) & "'"

        ' Lookup codes are quoted without CnvSQLData, unlike the typed text fields.
        sSQL += ",'" & fbItem.Code & "'"
        sSQL += ",'" & fbZone.Code & "'"
        sSQL += ",'" & fbDept.Code & "'"
        sSQL += ",'" & fbOffr.Code & "'"
        sSQL += ",'" & fbUser.Code & "'"
        sSQL += ",'" & fbCust.Code & "'"
        sSQL += ",'" & gDB.CnvSQLData(txtSerial.Text) & "'"
        sSQL += ",'" & gDB.CnvSQLData(txtSpec.Text) & "'"

        sSQL += ",'" & gDB.CnvSQLData(txtBarcode.Text) & "'"

        ' Status and purchase amount are written unquoted, as numbers.
        sSQL += ", " & cmbAssetStat.SelectedValue  'usestat "
        sSQL += ",'" & dtpBuyDate.Text & "'"
        sSQL += ", " & txtBuyAmount.Value
        sSQL += ",'" & gDB.CnvSQLData(txtBigo.Text) & "'"
        sSQL += ",'" & g_LoginUser.UserCode & "'"

        '만약 불용, 분실일 경우 날짜입력
        Select Case cmbAssetStat.SelectedValue
            ' A new row with status CD_DEL or CD_LOSS gets today's date as enddate, formatted
            ' yyyy-MM-dd; any other status stores an empty string.
            Case modMain_define.enmAssetStatType.CD_DEL _
            , modMain_define.enmAssetStatType.CD_LOSS       '만약 불용, 분실이면 날짜 입력
                sSQL += ",'" & Now.ToString("yyyy-MM-dd") & "'"
            Case Else
                sSQL += ",''"
        End Select


        'inputBox
        For i As Integer = 1 To 8
            sSQL += ",'" & gDB.CnvSQLData(pnlContents.Controls("txtAddItem" & CType(i, String)).Text) & "'"
        Next
        sSQL += ")"

        nAffect = gDB.ExecuteNonQuery(sSQL)
        ' Zero affected rows counts as failure, so the form stays open with its contents.
        If nAffect <= 0 Then
            Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        ' The new code must be in mFormData.Code before SaveImage, which targets the row by that
        ' code.
        txtCode.Text = gDB.GetInsertID.ToString
        mFormData.Code = txtCode.Text

        Call SaveImage()

        Return True
    End Function

    Private Function ProcEdit() As Boolean
        Dim nAffect As Integer
        Dim sSQL As String
        sSQL = "UPDATE assets SET"
        sSQL += " assetname='" & gDB.CnvSQLData(txtName.Text) & "'"
        sSQL += ",modelname='" & gDB.CnvSQLData(txtModel.Text) & "'"

        sSQL += ",itemcode='" & fbItem.Code & "'"
        sSQL += ",zonecode='" & fbZone.Code & "'"
        sSQL += ",deptcode='" & fbDept.Code & "'"
        sSQL += ",offrcode='" & fbOffr.Code & "'"
        sSQL += ",usercode='" & fbUser.Code & "'"
        sSQL += ",custcode='" & fbCust.Code & "'"
        sSQL += ",serialno='" & gDB.CnvSQLData(txtSerial.Text) & "'"
        sSQL += ",spec='" & gDB.CnvSQLData(txtSpec.Text) & "'"

        sSQL += ",bcode='" & gDB.CnvSQLData(txtBarcode.Text) & "'"

        sSQL += ",usestat= " & cmbAssetStat.SelectedValue
        sSQL += ",buydate='" & dtpBuyDate.Text & "'"
        sSQL += ",buyamount= " & txtBuyAmount.Value
        sSQL += ",bigo='" & gDB.CnvSQLData(txtBigo.Text) & "'"
        sSQL += ",reg_ucode='" & g_LoginUser.UserCode & "'"

        '이미지 삭제했을 경우 null
        For tabCnt As Integer = 1 To tab1.TabCount
            ' Any empty picture slot clears its column, whether or not the user touched it; filled
            ' slots are written afterwards by SaveImage.
            If m_pic(tabCnt - 1).Image Is Nothing = True Then   '변경여부 관계없이 데이터 있는지 검사.
                sSQL += ",img" & CType(tabCnt, String) & "=NULL"
            End If
        Next

        '만약 불용, 분실일 경우 날짜입력
        If m_sOldValues.statCode <> cmbAssetStat.SelectedValue Then
            ' enddate changes only when the status changes: today's date for CD_DEL or CD_LOSS,
            ' otherwise an empty string; an unchanged status keeps the stored date.
            Select Case cmbAssetStat.SelectedValue
                Case modMain_define.enmAssetStatType.CD_DEL _
                , modMain_define.enmAssetStatType.CD_LOSS       '만약 불용, 분실이면 날짜 입력
                    sSQL += ",enddate='" & Now.ToString("yyyy-MM-dd") & "'"
                Case Else
                    sSQL += ",enddate=''"
            End Select
        End If

        'inputBox
        For i As Integer = 1 To 8
            sSQL += ",ufield" & CType(i, String) & "='" & gDB.CnvSQLData(pnlContents.Controls("txtAddItem" & CType(i, String)).Text) & "'"
        Next

        ' The WHERE uses the code loaded by DataRefresh, not the text box.
        sSQL += " WHERE code=" & Val(mFormData.Code)

        nAffect = gDB.ExecuteNonQuery(sSQL)
        If nAffect <= 0 Then
            Call MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
            Return False
        End If

        ' History is written only after the update succeeds, one entry per tracked field whose
        ' code changed, carrying the old and new display texts.
        CheckChanged("품목 변경", m_sOldValues.itemCode, m_sOldValues.itemName, fbItem.Code, fbItem.Text)
        CheckChanged("부서 변경", m_sOldValues.deptCode, m_sOldValues.deptName, fbDept.Code, fbDept.Text)
        CheckChanged("위치 변경", m_sOldValues.zoneCode, m_sOldValues.zoneName, fbZone.Code, fbZone.Text)
        CheckChanged("담당자 변경", m_sOldValues.offrCode, m_sOldValues.offrName, fbOffr.Code, fbOffr.Text)
        CheckChanged("사용자 변경", m_sOldValues.userCode, m_sOldValues.userName, fbUser.Code, fbUser.Text)
        CheckChanged("사용상태 변경", m_sOldValues.statCode, m_sOldValues.statName, cmbAssetStat.SelectedValue, cmbAssetStat.Text)

        Call SaveImage()

        Return True
    End Function

    Private Function SaveImage() As Boolean
        For tabCnt As Integer = 1 To tab1.TabCount
            ' Deleted pictures are skipped here because ProcEdit already set their columns to
            ' NULL; in add mode a deleted picture is simply not written.
            If m_bImageTouch(tabCnt - 1) = True AndAlso Not m_pic(tabCnt - 1).Image Is Nothing Then
                gDB.BlobUpdate(TBL_NAME, "img" & tabCnt, "code=" & Val(mFormData.Code), m_pic(tabCnt - 1).Image)
            End If
        Next
        Return True
    End Function

    Private Sub CheckChanged(ByVal histType As String, ByVal oldCode As String, ByVal oldText As String, ByVal newCode As String, ByVal newText As String)
        If oldCode <> newCode Then
            ' Links the history entry to the current row code.
            Call AssetHistorySave(mFormData.Code, histType, oldText, newText)
        End If
    End Sub
    ''' <summary>
    ''' Empty unless an add or copy save has happened on this form.
    ''' </summary>
    Public ReadOnly Property ResultText() As String
        Get
            Return m_sResultText
        End Get
    End Property

    Private Sub dtpBuyDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpBuyDate.KeyPress
        ' Enter moves focus to the next control instead of being passed to the date picker.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            FindForm.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub cmbAssetStat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbAssetStat.KeyPress
        ' Same Enter handling for the status combo.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            FindForm.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub btnImageReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageReg.Click
        Using fDlg As OpenFileDialog = New OpenFileDialog

            fDlg.Filter = "Image (*.png;*.jpg;*.bmp;*.gif)|*.png;*.jpg;*.bmp;*.gif|All Files|*.*"
            If fDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                '사용자가 선택한 파일경로의 파일사이즈 획득
                Dim nSize As Long = mjLib.FileDir.GetFileSize(fDlg.FileName)
                ' Files over 1024 * 1024 = 1,048,576 bytes, or with a negative size reported, are
                ' refused before loading.
                If nSize > 1024 * 1024 OrElse nSize < 0 Then
                    MessageBox.Show("이미지 용량이 너무 큽니다." & vbNewLine & mjLib.FileDir.GetFileSizeHuman(1024 * 1024) & " 이하만 가능합니다.", "이미지 용량초과")
                    Exit Sub
                End If

                ' The file is read into memory first, so it is not kept open while the image is alive.
                m_pic(tab1.SelectedIndex).Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(fDlg.FileName)))
                ' The path is kept in Tag only; SaveImage writes the Image itself.
                m_pic(tab1.SelectedIndex).Tag = fDlg.FileName
                '
                ' 이미지 변경하였으므로 업데이트 대상 변경.
                m_bImageTouch(tab1.SelectedIndex) = True
            End If
        End Using
    End Sub

    Private Sub btnImageDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageDel.Click
        ' Any answer other than No clears the picture of the current tab.
        If MyYesNo("정말 이미지를 삭제하시겠습니까?", "이미지 삭제", False) <> Windows.Forms.DialogResult.No Then
            m_pic(tab1.SelectedIndex).Image = Nothing
            ' 이미지 변경하였으므로 업데이트 대상 변경.
            m_bImageTouch(tab1.SelectedIndex) = True
        End If
    End Sub
    Private Sub pic1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick, pic2.DoubleClick, pic3.DoubleClick, pic4.DoubleClick, pic5.DoubleClick, pic6.DoubleClick
        Dim oPic As PictureBox = CType(sender, PictureBox)
        ' Nothing happens on an empty slot.
        If oPic.Image Is Nothing Then Exit Sub

        ' The preview goes to one fixed file under the application path, so each preview
        ' overwrites the last before Process.Start opens it.
        Dim sTmpFile As String = g_sAppPath & "\image_preview.png"
        oPic.Image.Save(sTmpFile, Imaging.ImageFormat.Png)
        System.Diagnostics.Process.Start(sTmpFile)
    End Sub

    Private Sub frmAssetsSave_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim sColName As String
        ' Position 1 of the parameters names a column; fewer than two parts, or an empty name,
        ' leaves focus where it is.
        If mFormData.InParam.Length - 1 >= 1 Then
            sColName = mFormData.InParam(1)
        Else
            sColName = ""
        End If

        If sColName = "" Then Exit Sub

        Select Case sColName
            ' Both the code and the asset name columns focus the name box.
            Case "code", "assetname"
                txtName.Select()

            Case "itemcode", "itemname"
                fbItem.Select()

            Case "modelname"
                txtModel.Select()

            Case "serialno"
                txtSerial.Select()

            Case "spec"
                txtSpec.Select()

            Case "buydate"
                dtpBuyDate.Select()

            Case "buyamount"
                txtBuyAmount.Select()

            Case "deptcode", "deptname"
                fbDept.Select()

            Case "zonecode", "zonename"
                fbZone.Select()

            Case "offrcode", "offrname"
                fbOffr.Select()

            Case "usercode", "username"
                fbUser.Select()

            Case "custcode", "compname"
                fbCust.Select()

            Case "usestat", "usestat_name"
                cmbAssetStat.Select()

            Case "bcode"
                txtBarcode.Select()

            Case "bigo"
                txtBigo.Select()

            Case Else
                '항목
                For n As Integer = 1 To 8
                    ' Column names ufield1 to ufield8 focus the matching extra box, e.g. "ufield3"
                    ' selects txtAddItem3; unknown names do nothing.
                    If sColName = "ufield" & CType(n, String) Then
                        pnlContents.Controls("txtAddItem" & CType(n, String)).Select()
                        Exit Sub
                    End If
                Next
        End Select

    End Sub

    Private Sub chkUniq1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUniq1.Click, chkUniq2.Click
        Dim oChk As CheckBox = CType(sender, CheckBox)
        ' The index comes from the name after "chkUniq", so "chkUniq2" gives 2 and key
        ' "UQ_ASSET_2", the key InitColtrols reads.
        Dim nIdx As Integer = oChk.Name.Substring(7)

        ' Saved as "True" or "False", matching the text InitColtrols compares.
        Call modMain.SetLocalSetting("UQ_ASSET_" & nIdx, CType(oChk.Checked, String))
    End Sub
End Class
