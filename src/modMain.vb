' Application-wide helpers for a Windows Forms asset management client. Startup runs in two
' phases: AppInit1 takes a named mutex so only one instance runs, loads the local XML settings and
' builds the asset status list; AppInit2 then opens the main database, patches it and loads
' options, stopping at the first failure. The rest serves the forms: permission checks against
' g_LoginUser, combo box fillers, lookup dialogs that return a name and pass a code back ByRef,
' SQL WHERE fragment builders, and two depreciation calculators that share one fiscal-year scheme
' keyed on the AcntStartMon option. The module shares state through globals such as gLocalCfg,
' gDB, g_AssetStatCode and g_LoginUser, so AppInit1 must run before any local setting or status
' list is read, and the login user must be set before the permission helpers are called.
Imports System.Threading.Thread
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports mjXmlConfig
Imports mjLib

Module modMain
    ''' <summary>
    ''' Kept in a module field so the mutex created in AppInit1 stays referenced for the life of the
    ''' process.
    ''' </summary>
    Private mtx As System.Threading.Mutex
    ''' <summary>
    ''' One waiting form shared by WaitingFormShow and WaitingFormClose; it is hidden rather than
    ''' closed between uses and is replaced only once it has been disposed.
    ''' </summary>
    Private m_frmWaiting As New frmWaiting

    Public Function AppInit1() As Boolean
        Dim bret As Boolean = True
        ' The third argument receives whether this call created the mutex; False means another
        ' process already holds a mutex of the same name, so startup stops.
        mtx = New System.Threading.Mutex(True, "자산관리Pro C/S_MutaxCheck", bret)
        If bret = False Then
            MyMsg("이미 프로그램이 실행중입니다.")
            Return False
        End If

        ' gLocalCfg must exist before GetLocalSetting and SetLocalSetting are used, starting with
        ' the check just below.
        gLocalCfg = New XmlConfig(g_sAppPath & "\DBS\AppConfig.xml")

        ' Only the month is compared, not the year, so the helper runs at most once per calendar
        ' month; a stored value from the same month of an earlier year, e.g. month 3 last year
        ' against month 3 now, counts as already run.
        If CDate(GetLocalSetting("LastRunLog", "2012-11-01")).Month <> Date.Today.Month Then
            SetLocalSetting("LastRunLog", Date.Today.ToString("yyyy-MM-dd"))

            If System.IO.File.Exists(g_sAppPath & "\AppAssistNet.exe") Then
                System.Diagnostics.Process.Start(g_sAppPath & "\AppAssistNet.exe", "/exec;p=" & 51)
            End If
        End If
        ' 메인 데이타베이스 열기
        gDB = New mjDBLibMySQL.mjMySQL()

        ' The list order here is the order shown by FillAssetCodes, which clones this list rather
        ' than changing it.
        g_AssetStatCode = New ArrayList()
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_USE, "사용"))
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_REPAIR, "수리"))
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_LEND, "대여"))
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_NOTUSE, "불용"))
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_LOSS, "분실"))
        g_AssetStatCode.Add(New ValueDesc(enmAssetStatType.CD_DEL, "폐기"))


        Return True
    End Function
    ''' <summary>
    ''' Needs gDB from AppInit1; the database must be open before it is patched, and the options are
    ''' loaded from the patched database.
    ''' </summary>
    Public Function AppInit2() As Boolean
        ' 데이타베이스 업데이트 체크
        If Not MainDBOpen() Then Return False
        If Not ChkDBpatch() Then Return False  ' 2017-12-2
        If Not LoadOptionsDB() Then Return False ' 2017-12-2

        Return True
    End Function
    ''' <summary>
    ''' Moves the database from the older install folder under Program Files (x86) into this app's
    ''' DBS folder, at most once. The new dbMain.db is renamed to dbMain_DirChanged.db, the old file
    ''' is copied in its place, and the old file is then renamed to dbMain_moved.db. Returns True
    ''' when there is nothing to do and False after any warning.
    ''' </summary>
    Private Function CopyDBFile() As Boolean
        Dim sPF86 As String
        Dim sDefDBPath As String
        Dim sDefDBName As String
        Dim sOldDBPath As String
        Dim sOldDBName As String

        sPF86 = ProgramFilesx86()
        sDefDBPath = g_sAppPath & "\DBS"
        sDefDBName = sDefDBPath & "\dbMain.db"
        sOldDBPath = sPF86 & "\ELVEVAN\자산관리Pro"
        sOldDBName = sOldDBPath & "\DBS\dbMain.db"

        ' Substring(3) skips a drive prefix such as "C:\", so no move happens when the app itself
        ' runs from a Program Files folder on any drive.
        If g_sAppPath.Substring(3).StartsWith("Program Files") Then
            Return True
        End If

        If Not File.Exists(sOldDBName) Then
            Return True
        End If

        If Not File.Exists(sDefDBName) Then
            MyWarning("DB를 찾을 수 없습니다." & vbNewLine & sDefDBName, "DB열기 실패")
            Return False
        End If

        ' A dbMain_DirChanged.db left by an earlier run marks the move as done, so a second run
        ' never overwrites the current database.
        If File.Exists(g_sAppPath & "\DBS\dbMain_DirChanged.db") Then
            Return True
        End If

        Try
            ' RenameFile takes only the new file name; renaming first frees the dbMain.db name,
            ' because File.Copy without overwrite fails when the target exists.
            My.Computer.FileSystem.RenameFile(sDefDBName, "dbMain_DirChanged.db")
        Catch ex As Exception
            MyWarning(ex.Message, "신규 경로의 DB명 변경 실패")
            Return False
        End Try

        Try
            File.Copy(sOldDBName, sDefDBName)
        Catch ex As Exception
            MyWarning(ex.Message, "기존 경로의 DB 복사 실패")
            Return False
        End Try

        ' The old file is still present here; an existing dbMain_moved.db would make the rename
        ' fail, so the old file is left as it is.
        If File.Exists(sOldDBPath & "\DBS\dbMain_moved.db") Then
            Return True
        End If

        Try
            My.Computer.FileSystem.RenameFile(sOldDBName, "dbMain_moved.db")
        Catch ex As Exception
            MyWarning(ex.Message, "기존 경로의 DB명 변경 실패")
            Return False
        End Try

        Return True
    End Function

    ' 공통폼 초기화 설정
    Public Sub CommFrmInit(ByVal frm As Form, Optional bChangeIcon As Boolean = True)
        If bChangeIcon Then
            frm.Icon = frmMain.Icon
        End If

        ' Find with searchAllChildren True looks through nested containers too, but only the first
        ' control named btnExcel is disabled.
        If Not GetAuthUser("etcExcelExp") Then
            Dim ctls() As Control

            ctls = frm.Controls.Find("btnExcel", True)
            If ctls.Length > 0 Then
                ctls(0).Enabled = False
            End If
        End If

        If Not GetAuthUser("etcOtherDept") Then
            ' 사용자 조회시 부서변경 가능하도록 한다.
            Select Case frm.Name
                ' These form names keep the department box editable even without the etcOtherDept
                ' permission.
                Case "frmUserSave", "xxxx1", "xxxx2"

                Case Else
                    Dim ctls() As Control
                    ctls = frm.Controls.Find("fbDept", True)
                    If ctls.Length > 0 Then
                        ctls(0).Enabled = False
                        ' Fixes the department filter to the login user's own department;
                        ' DirectCast throws if the control found is not a ucFindBox.
                        DirectCast(ctls(0), ucFindBox).SetTextCode(g_LoginUser.UserDeptCode, g_LoginUser.UserDeptName)
                    End If
            End Select
        End If
    End Sub

    Public Sub FillAssetCodes(ByVal cmb1 As ComboBox, ByVal bEmptyItem As Boolean)
        ' Clone is a shallow copy, so inserting the "all" entry changes only this list while the
        ' ValueDesc items stay shared with the global.
        Dim list As ArrayList = CType(g_AssetStatCode.Clone, ArrayList)
        cmb1.DisplayMember = "Description"
        cmb1.ValueMember = "Value"
        With cmb1
            ' -1 is the value of the "all" entry and lies outside the status codes, so callers can
            ' tell it apart.
            If bEmptyItem Then list.Insert(0, New ValueDesc(-1, "전체"))
            .DataSource = list
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Returns the same labels that AppInit1 puts in g_AssetStatCode; any value not listed gives an
    ''' empty string.
    ''' </summary>
    Public Function GetAssetStateName(ByVal eState As enmAssetStatType) As String
        Select Case eState
            Case enmAssetStatType.CD_USE
                Return "사용"
            Case enmAssetStatType.CD_REPAIR
                Return "수리"
            Case enmAssetStatType.CD_LEND
                Return "대여"
            Case enmAssetStatType.CD_NOTUSE
                Return "불용"
            Case enmAssetStatType.CD_LOSS
                Return "분실"
            Case enmAssetStatType.CD_DEL
                Return "폐기"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Items are plain strings with no value member, so callers read the selected text or index;
    ''' with bEmptyItem the change types start at index 1.
    ''' </summary>
    Public Sub FillAssetHistoryTypes(ByVal cmb1 As ComboBox, ByVal bEmptyItem As Boolean)
        cmb1.Items.Clear()
        If bEmptyItem Then cmb1.Items.Add("전체")
        cmb1.Items.Add("품목 변경")
        cmb1.Items.Add("위치 변경")
        cmb1.Items.Add("부서 변경")
        cmb1.Items.Add("담당자 변경")
        cmb1.Items.Add("사용자 변경")
        cmb1.Items.Add("사용상태 변경")
        cmb1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds only the comparison part of a WHERE clause for a ten-character hierarchical code, and
    ''' the caller puts the column name in front. Trailing zeros set the level: "I100000000" gives "
    ''' LIKE 'I100%'", "I100200000" gives " LIKE 'I100200%'", and any other code gives "='code'".
    ''' With bNot the results become " NOT LIKE ..." and "&lt;&gt;'code'".
    ''' </summary>
    Public Function GetItemCodeWhere(ByVal sCode As String, Optional bNot As Boolean = False) As String
        Dim sret As String
        Dim sEq1 As String
        Dim sActCode As String

        If Not bNot Then
            sActCode = ""
            sEq1 = "="
        Else
            sActCode = " NOT"
            sEq1 = "<>"
        End If

        ' The six-zero test has to come first, because every such code also ends with "000" and
        ' would otherwise match the wider seven-character prefix.
        If sCode.EndsWith("000000") Then
            sret = sActCode & " LIKE '" & sCode.Substring(0, 4) & "%'"
        ElseIf sCode.EndsWith("000") Then
            sret = sActCode & " LIKE '" & sCode.Substring(0, 7) & "%'"
        Else
            sret = sEq1 & "'" & sCode & "'"
        End If

        Return sret
    End Function

    ''' <summary>
    ''' Uses the same trailing-zero rule as GetItemCodeWhere: 1 for a top level code, 2 for a middle
    ''' level code, 3 for a leaf, and 0 for an empty code.
    ''' </summary>
    Public Function GetItemCodeLevel(ByVal sCode As String) As Integer
        If sCode = "" Then
            Return 0
        ElseIf sCode.EndsWith("000000") Then
            Return 1
        ElseIf sCode.EndsWith("000") Then
            Return 2
        Else
            Return 3
        End If
    End Function
    ''' <summary>
    ''' Turns range input into a numeric comparison after removing thousands commas: "1,000~5,000"
    ''' gives " BETWEEN 1000 AND 5000", "~50" gives " &lt;= 50", "50~" gives " &gt;= 50" and "50"
    ''' gives " = 50". Bad input shows a message and returns an empty string, which callers must
    ''' treat as cancelling the search; empty input and a lone "~" both fail because IsNumeric("")
    ''' is False.
    ''' </summary>
    Public Function GetNumberWhere(ByVal sInputNumber As String, ByVal sTitle As String) As String
        Dim sret As String = ""
        Dim sVal() As String

        sVal = Split(Replace(sInputNumber, ",", ""), "~")
        ' The leading-tilde test comes before the trailing-tilde test, so "~" alone is judged by
        ' its empty upper bound.
        If sInputNumber.StartsWith("~") Then
            If Not IsNumeric(sVal(1)) Then
                MyMsg(sTitle & " 입력형식이 잘못되었습니다.")
                Return ""
            End If
            sret = " <= " & sVal(1)
        ElseIf sInputNumber.EndsWith("~") Then
            If Not IsNumeric(sVal(0)) Then
                MyMsg(sTitle & " 입력형식이 잘못되었습니다.")
                Return ""
            End If
            sret = " >= " & sVal(0)
        ElseIf sInputNumber.Contains("~") Then
            If Not IsNumeric(sVal(0)) OrElse Not IsNumeric(sVal(1)) Then
                MyMsg(sTitle & " 입력형식이 잘못되었습니다.")
                Return ""
            End If
            sret = " BETWEEN " & sVal(0) & " AND " & sVal(1)
        Else
            If Not IsNumeric(sVal(0)) Then
                MyMsg(sTitle & " 입력형식이 잘못되었습니다.")
                Return ""
            End If
            sret = " = " & sVal(0)
        End If

        Return sret
    End Function

    ''' <summary>
    ''' Maps the stock-taking result codes 0, 1 and 2 to labels; any other value gives an empty
    ''' string.
    ''' </summary>
    Public Function GetStockTakingResultName(ByVal iState As Integer) As String
        Select Case iState
            Case 0
                Return "실사전"
            Case 1
                Return "일치"
            Case 2
                Return "불일치"
            Case Else
                Return ""
        End Select
    End Function

    ' Under Mono removing the selected tab (as the forms' Load does for tabs the user may not see) raises no
    ' SelectedIndexChanged and leaves the tab that stays hidden; this shows it, as Windows does.
    Public Sub ShowSelectedTab(ByVal tab As TabControl)
        tab.SelectedTab?.Show()
    End Sub

    ' 권한별 사용자 확인
    Public Function GetAuthUser(ByVal sAuthItem As String, Optional ChkWriteAuth As Boolean = False) As Boolean
        Dim rows() As DataRow

        ' 관리자
        If g_LoginUser.UserAuthCode = "000" Then Return True

        ' Rows are filtered with a DataTable.Select expression on itemcode; when a user has
        ' several rows for one item, only the first counts below.
        rows = g_LoginUser.UserAuthData.Select("itemcode='" & sAuthItem & "'")
        If rows.Length = 0 Then
            Return False
        End If

        ' Without ChkWriteAuth, a matching row alone grants the permission; with it, the row's
        ' second column must equal 1.
        If Not ChkWriteAuth Then Return True

        If rows(0).Item(1) = 1 Then Return True

        Return False
    End Function

    ' 권한그룹을 콤보박스에 채운다. cmb1:콤보박스(DROPDOWNLIST), bEmptyItem: 빈아이템 포함여부
    Public Sub FillAuthGroup(ByVal cmb1 As ComboBox, ByVal bEmptyItem As Boolean)
        ' Each item is "code name" joined by a single space, so callers that need the code must
        ' split the selected text. If the reader cannot be opened the method returns early,
        ' leaving the box empty or holding only the no-permission item.
        Dim dr As DbDataReader = Nothing
        Dim strSql As String

        cmb1.Items.Clear()
        If bEmptyItem Then cmb1.Items.Add("(권한없음)")

        strSql = "select code, cdname FROM authgroup order by code"
        If Not gDB.ExecuteReader(strSql, dr) Then Return


        Do While dr.Read()
            cmb1.Items.Add(dr("code") & " " & dr("cdname"))
        Loop
        dr.Close()

        If cmb1.Items.Count > 0 Then cmb1.SelectedIndex = 0
    End Sub

    ' 감각상각 리스트를 콤보박스에 채운다. cmb1:콤보박스(DROPDOWNLIST), bEmptyItem: 빈아이템 포함여부
    Public Sub FillDepreCodes(ByVal cmb1 As ComboBox, ByVal bEmptyItem As Boolean)
        Dim strSql As String
        Dim dt As DataTable
        strSql = "select code, cdname FROM depre_codes order by code"
        ' The blank row with code 0 goes into the fetched table before it is bound, so it becomes
        ' index 0 and the default selection.
        dt = gDB.GetDataTable(strSql)
        cmb1.DisplayMember = "cdname"
        cmb1.ValueMember = "code"
        With cmb1
            If bEmptyItem Then
                Dim dr As DataRow
                dr = dt.NewRow
                dr("code") = 0
                dr("cdname") = ""
                dt.Rows.InsertAt(dr, 0)
            End If
            .DataSource = dt
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ' 기초코드 선택하기
    Public Function SelBaseCode(ByVal findWord As String, ByRef sCode As String, ByVal eCodeType As enmBaseCodeType) As String
        ' Shows the lookup dialog only when the search finds two or more records; with fewer, the
        ' dialog's ResultText is used as it stands, and an empty one ends with an empty name. The
        ' returned name and the ByRef code come from ParseRet, so sCode stays empty on any cancel
        ' or failure.
        Dim objDlg As frmItemSel
        Dim retTtext As String
        Dim sName As String = ""
        Dim sTitle As String = ""
        Dim sInitCode As String = ""

        objDlg = New frmItemSel()

        SelBaseCode = ""   ' 선택 코드명
        sCode = ""

        ' Any other code type leaves the title and the starting code empty before the search.
        Select Case eCodeType
            Case enmBaseCodeType.CD_ITEM
                sTitle = "품목"
                sInitCode = "I000000000"
            Case enmBaseCodeType.CD_ZONE
                sTitle = "위치"
                sInitCode = "Z000000000"
            Case enmBaseCodeType.CD_DEPT
                sTitle = "부서"
                sInitCode = "D000000000"
        End Select

        If objDlg.FindRecords(findWord, sInitCode, sTitle) >= 2 Then
            If objDlg.ShowDialog() <> DialogResult.OK Then
                objDlg.Dispose()
                Return ""
            End If
        End If

        retTtext = objDlg.ResultText
        objDlg.Dispose()

        If retTtext = "" Then
            Return ""
        End If

        If Not ParseRet(retTtext, sCode, sName) Then
            Return ""
        End If

        Return sName
    End Function


    ' 업체 선택하기
    Public Function SelCust(ByVal findWord As String, ByRef sCode As String, Optional bAddNew As Boolean = False) As String
        ' Works like SelBaseCode, but when nothing matches and bAddNew is set it asks whether to
        ' add a new customer, opens the save form in add mode with the search word, and returns
        ' the saved record's name and code.
        Dim objDlg As frmCustomerSel
        Dim retTtext As String
        Dim sName As String = ""
        Dim sTitle As String = "업체"

        objDlg = New frmCustomerSel()

        SelCust = ""   ' 선택 코드명
        sCode = ""

        Dim nCount = objDlg.FindRecords(findWord)
        If nCount = 0 Then
            If Not bAddNew Then
                MyMsg("검색한 " & sTitle & "이(가) 등록되어 있지 않습니다.", sTitle & " 검색")
                objDlg.Dispose()
                Return ""
            End If
            ' Declining returns at once with an empty name and an empty sCode.
            If MyYesNo("검색한 " & sTitle & "가 등록되어 있지 않습니다." & vbNewLine & "신규 등록하겠습니까?", sTitle & " 검색", True) = DialogResult.No Then
                Return ""
            End If

            ' 신규 추가
            Dim sInitData As String = ""

            ' 미리화면에 표시할 초기자료 전달
            sInitData &= "\;" & findWord
            ' The search word is passed behind a "\;" prefix as the form's initial data.
            Dim objDlg2 As New frmCustomerSave(enmSaveMode.SM_ADDNEW, sInitData)
            If objDlg2.ShowDialog() <> DialogResult.OK Then
                Return ""
            End If

            retTtext = objDlg2.ResultText
            objDlg2.Dispose()
            If retTtext <> "" AndAlso ParseRet(retTtext, sCode, sName) Then
                Return sName
            End If
            Return ""
        ElseIf nCount >= 2 Then
            If objDlg.ShowDialog() <> DialogResult.OK Then
                objDlg.Dispose()
                Return ""
            End If
        End If

        retTtext = objDlg.ResultText
        objDlg.Dispose()

        If retTtext = "" Then
            Return ""
        End If

        If Not ParseRet(retTtext, sCode, sName) Then
            Return ""
        End If

        Return sName
    End Function

    ' 사원 선택하기
    Public Function SelUser(ByVal findWord As String, ByRef sCode As String, Optional bAddNew As Boolean = False) As String
        ' Same flow as SelCust, but it uses the user lookup and save forms.
        Dim objDlg As frmUserSel
        Dim retTtext As String
        Dim sName As String = ""
        Dim sTitle As String = "사원"

        objDlg = New frmUserSel()

        SelUser = ""   ' 선택 코드명
        sCode = ""

        Dim nCount = objDlg.FindRecords(findWord)
        If nCount = 0 Then
            If Not bAddNew Then
                MyMsg("검색한 " & sTitle & "이(가) 등록되어 있지 않습니다.", sTitle & " 검색")
                objDlg.Dispose()
                Return ""
            End If
            If MyYesNo("검색한 " & sTitle & "가 등록되어 있지 않습니다." & vbNewLine & "신규 등록하겠습니까?", sTitle & " 검색", True) = DialogResult.No Then
                Return ""
            End If

            ' 신규 추가
            Dim sInitData As String = ""

            ' 미리화면에 표시할 초기자료 전달
            sInitData &= "\;" & findWord
            Dim objDlg2 As New frmUserSave(enmSaveMode.SM_ADDNEW, sInitData)
            If objDlg2.ShowDialog() <> DialogResult.OK Then
                Return ""
            End If

            retTtext = objDlg2.ResultText
            objDlg2.Dispose()
            If retTtext <> "" AndAlso ParseRet(retTtext, sCode, sName) Then
                Return sName
            End If
            Return ""
        ElseIf nCount >= 2 Then
            If objDlg.ShowDialog() <> DialogResult.OK Then
                objDlg.Dispose()
                Return ""
            End If
        End If

        retTtext = objDlg.ResultText
        objDlg.Dispose()

        If retTtext = "" Then
            Return ""
        End If

        If Not ParseRet(retTtext, sCode, sName) Then
            Return ""
        End If

        Return sName
    End Function

    ''' <summary>
    ''' Splits a dialog result at its first NUL character into code and name: "A01" &amp; NUL &amp;
    ''' "Desk" finds the NUL at position 4 and gives code "A01" and name "Desk". A result with no
    ''' NUL, or one that starts with a NUL (no code), returns False and leaves both outputs
    ''' unchanged.
    ''' </summary>
    Private Function ParseRet(ByVal sRet As String, ByRef sCode As String, ByRef sName As String) As Boolean
        Dim vPosSp As Integer

        vPosSp = InStr(1, sRet, vbNullChar)
        If vPosSp > 1 Then
            sCode = Left(sRet, vPosSp - 1)
            sName = Mid(sRet, vPosSp + 1)
            ParseRet = True
        Else
            ParseRet = False
        End If
    End Function

    ' 내용연수법 상각액계산
    '   Cost : 취득가액
    '   Salvage : 잔존가액
    '   Life : 내용연수 (년)
    '   buyDate : 취득일
    '   amt : 감가상각액계산금액(월별)
    '   workDate : 작업일자
    ' 리턴 : 감가상각 누계액
    Public Function CalcDepre0_old(ByVal Cost As Decimal, ByVal Salvage As Decimal, ByVal Life As Integer, ByVal buyDate As Date, ByVal amt As Decimal, ByVal workDate As Date, ByRef outYearIn As Decimal) As Decimal
        Return 0
    End Function
    ''' <summary>
    ''' Straight-line depreciation by fiscal year, where each fiscal year starts in the AcntStartMon
    ''' month. Returns the total depreciation up to workDate and sets outYearIn to the part that
    ''' falls in workDate's fiscal year. The first fiscal year is prorated by months held, the last
    ''' year takes whatever remains of Cost - Salvage, and after the life has ended the whole of
    ''' Cost - Salvage is returned.
    ''' </summary>
    Public Function CalcDepre0(ByVal Cost As Decimal, ByVal Salvage As Decimal, ByVal Life As Integer, ByVal buyDate As Date, ByVal AmtPerYear As Decimal, ByVal workDate As Date, ByRef outYearIn As Decimal) As Decimal
        Dim nStartMon As Integer = CInt(GetOptionValue("AcntStartMon", "1"))
        Dim buyMonth As Integer = Month(buyDate)
        Dim workMonth As Integer = Month(workDate)
        Dim month1 As Integer ' 취득월부터 작업월까지 계산월수
        Dim dtBeg As Date
        Dim dtEnd As Date

        Dim month2 As Integer
        Dim amt1 As Decimal ' 1개월에 대한 상각액
        Dim ymTo1 As Long ' 상각기간으로 부터 Y년 M월
        Dim ymTo2 As Integer
        Dim scale As Decimal
        Dim outSum As Decimal

        ' \ is integer division, so the monthly amount drops its fraction: 1000 a year gives 83 a
        ' month, and whole years below use AmtPerYear directly rather than 12 × 83 = 996.
        amt1 = AmtPerYear \ 12
        outSum = 0

        ' 작업일이 취득일 이전인 경우
        If workDate < buyDate Then
            outYearIn = 0
            Return 0
        End If

        ' dtBeg is the start of the second fiscal year and dtEnd the end of the life. Bought in
        ' the start month, the first year is complete, so the life ends Life years later. Bought
        ' after it, the first year is partial and one more year is needed. Bought before it, the
        ' fiscal boundary falls later in the same calendar year.
        If buyMonth = nStartMon Then
            dtBeg = DateSerial(Year(buyDate) + 1, nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life, nStartMon, 1)
        ElseIf buyMonth > nStartMon Then
            dtBeg = DateSerial(Year(buyDate) + 1, nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life + 1, nStartMon, 1)
        Else
            dtBeg = DateSerial(Year(buyDate), nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life, nStartMon, 1)
        End If

        ' Counts the purchase month too: bought in month 3 and worked in month 5 of the same year
        ' gives 3.
        month1 = CInt(DateDiff(DateInterval.Month, buyDate, workDate) + 1)

        ' 취득월부터 마지막 상각월(제1상각월)의 상각액
        If workDate < dtBeg Then
            If month1 < 12 Then
                scale = Math.Round(amt1 * month1, 0, MidpointRounding.AwayFromZero)
            Else
                scale = AmtPerYear
            End If
            outYearIn = scale
            Return scale
        End If

        ' 작업월이 상각기간 초과
        If workDate >= dtEnd Then
            ' 잔존가액 빼고 모두 상각
            outYearIn = 0
            Return Cost - Salvage
        End If

        outSum = 0

        ' 제1상각월 ~ 작업월 까지 상각
        month2 = CInt(DateDiff(DateInterval.Month, buyDate, dtBeg))

        If month2 < 12 Then
            scale = Math.Round(amt1 * month2, 0, MidpointRounding.AwayFromZero)
        Else
            scale = AmtPerYear
        End If
        outSum += scale

        ' Splits the months after the first fiscal year into whole years and months into the
        ' current year: month1 20 and month2 10 give 0 years and 10 months. A zero remainder means
        ' the current year is complete, so month1 22 becomes 0 years and 12 months instead of 1
        ' year and 0 months.
        ymTo1 = (month1 - month2) \ 12
        ymTo2 = CInt(month1 - month2 - (ymTo1 * 12))

        If ymTo2 = 0 Then
            ymTo2 = 12
            ymTo1 -= 1
        End If

        outSum += AmtPerYear * ymTo1

        ' Once the months held reach the life, the current year absorbs any rounding left over, so
        ' the total equals Cost - Salvage exactly.
        If month1 >= (Life * 12) Then ' 2014-09-01
            scale = Cost - Salvage - outSum
            outSum = Cost - Salvage
        Else
            If ymTo2 = 12 Then
                scale = AmtPerYear
            Else
                scale = Math.Round(amt1 * ymTo2, 0, MidpointRounding.AwayFromZero)
            End If
            outSum += scale
        End If

        outYearIn = scale

        Return outSum
    End Function

    ' 정률법 상각액 계산
    '   Cost : 취득가액
    '   Salvage : 잔존가액
    '   Life : 내용연수 (년)
    '   buyDate : 취득일
    '   rate : 감가상각률
    '   workDate : 작업일자
    ' 리턴 : 감가상각 누계액
    Public Function CalcDepre1_old(ByVal Cost As Decimal, ByVal Salvage As Decimal, ByVal Life As Integer, ByVal buyDate As Date, ByVal rate As Double, ByVal workDate As Date, ByRef outYearIn As Decimal) As Decimal
        Return 0
    End Function
    ''' <summary>
    ''' Declining-balance version of CalcDepre0, using the same dtBeg, dtEnd and year/month split.
    ''' Each year's charge is the remaining book value times the rate, rounded to whole units, and
    ''' each charge lowers the base for the next year. The first year is prorated by month2, and the
    ''' last year closes the total to Cost - Salvage.
    ''' </summary>
    Public Function CalcDepre1(ByVal Cost As Decimal, ByVal Salvage As Decimal, ByVal Life As Integer, ByVal buyDate As Date, ByVal rate As Double, ByVal workDate As Date, ByRef outYearIn As Decimal) As Decimal
        Dim remain As Decimal = Cost
        Dim scale As Decimal
        Dim nStartMon As Integer = CInt(GetOptionValue("AcntStartMon", "1")) ' 결산시작월
        Dim buyMonth As Integer = Month(buyDate)
        Dim workMonth As Integer = Month(workDate)
        Dim month1 As Integer ' 취득월부터 작업월까지 경과월수(취득월포함)
        Dim dtBeg As Date
        Dim dtEnd As Date
        Dim month2 As Integer
        Dim ymTo1 As Long ' 상각기간으로 부터 Y년 M월
        Dim ymTo2 As Integer
        Dim yearAmt As Decimal
        Dim monAmt As Decimal
        Dim outSum As Decimal

        outSum = 0

        ' 작업일이 취득일 이전인 경우
        If workDate < buyDate Then
            outYearIn = 0
            Return 0
        End If

        If buyMonth = nStartMon Then
            dtBeg = DateSerial(Year(buyDate) + 1, nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life, nStartMon, 1)
        ElseIf buyMonth > nStartMon Then
            dtBeg = DateSerial(Year(buyDate) + 1, nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life + 1, nStartMon, 1)
        Else
            dtBeg = DateSerial(Year(buyDate), nStartMon, 1)
            dtEnd = DateSerial(Year(buyDate) + Life, nStartMon, 1)
        End If

        month1 = CInt(DateDiff(DateInterval.Month, buyDate, workDate) + 1)

        ' 취득월부터 마지막 상각월(제1상각월)의 상각액
        If workDate < dtBeg Then
            ' Unlike CalcDepre0, / keeps the fraction in the monthly amount, and rounding happens
            ' only after multiplying by the months.
            yearAmt = Math.Round(CDec(remain * rate), 0, MidpointRounding.AwayFromZero)
            monAmt = yearAmt / 12

            If month1 < 12 Then
                scale = Math.Round(monAmt * month1, 0, MidpointRounding.AwayFromZero)
            Else
                scale = yearAmt
            End If
            outYearIn = scale
            Return scale
        End If

        ' 작업월이 상각기간 초과
        If workDate >= dtEnd Then
            ' 잔존가액 빼고 모두 상각
            outYearIn = 0
            Return Cost - Salvage
        End If

        outSum = 0

        ' 제1상각월 ~ 작업월 까지 상각
        yearAmt = Math.Round(CDec(remain * rate), 0, MidpointRounding.AwayFromZero)
        monAmt = yearAmt / 12

        ' 소득세법 상각관련 Q&A
        '   첫해의 상각률을 취득월에 관계없이 년 단위로 계산해서 상각합니다. 단, 개업년도 또는 전입년도에 있어서는 개시일부터 결산종료일(12월30일)까지 경과월수(개업월 또는 전입월을 산입하며 1월미만은 1월로 한다)를 기준으로 상공고시 상각율로 계산한 12월에 미달하는 상각액을 사업소득금액 계산상 필요경비로 계상한다.
        '   따라서, 3월에 취득하였다면, 3월미만 1월로 하여 12개월로 계산함으로 1년치를 다 계산하여 상각합니다.

        month2 = CInt(DateDiff(DateInterval.Month, buyDate, dtBeg))

        If month2 < 12 Then
            scale = Math.Round(monAmt * month2, 0, MidpointRounding.AwayFromZero)
        Else
            scale = yearAmt
        End If
        ' The prorated first-year charge reduces the base, so the first full year is charged on
        ' Cost minus that amount.
        remain = remain - scale
        outSum = outSum + scale

        ' 나머지 년차에 대한 상각액
        ymTo1 = (month1 - month2) \ 12
        ymTo2 = CInt(month1 - month2 - (ymTo1 * 12))

        If ymTo2 = 0 Then
            ymTo2 = 12
            ymTo1 -= 1
        End If

        ' Each pass charges one full year on the current balance: Cost 1000 at rate 0.5 with a
        ' full first year gives 500, then 250 on the remaining 500, then 125.
        For yi As Long = 1 To ymTo1
            scale = Math.Round(CDec(remain * rate), 0, MidpointRounding.AwayFromZero)
            remain = remain - scale
            outSum = outSum + scale
        Next

        If month1 >= (Life * 12) Then ' 2014-09-01
            scale = Cost - Salvage - outSum
            outSum = Cost - Salvage
        Else
            If ymTo2 = 12 Then
                scale = Math.Round(CDec(remain * rate), 0, MidpointRounding.AwayFromZero)
            Else
                ' Within the last twelve months before dtEnd, the remaining Cost - Salvage -
                ' outSum is spread over the 12 - month2 months left; when month2 is 12 (bought in
                ' the start month), over all 12 months of the last year.
                If DateDiff(DateInterval.Month, workDate, dtEnd) <= 12 Then
                    ' 마지막해 상각액 = 취득가 - 잔존가액 - 지금까지의 누계.  2011-11-29. ymTo2로 나누면 결산월에 문제 발생. 
                    yearAmt = Cost - Salvage - outSum
                    ' Dividing by ymTo2 instead would change the monthly amount as the months go
                    ' by, so the amount is fixed by the months left in the life.
                    If month2 < 12 Then
                        monAmt = yearAmt / (12 - month2)
                    Else
                        monAmt = yearAmt / 12
                    End If
                Else
                    yearAmt = Math.Round(CDec(remain * rate), 0, MidpointRounding.AwayFromZero)
                    monAmt = yearAmt / 12
                End If

                ' Prorates the current year's amount by the months already passed in it.
                scale = Math.Round(monAmt * ymTo2, 0, MidpointRounding.AwayFromZero)
            End If
            outSum = outSum + scale
        End If

        outYearIn = scale
        Return outSum

    End Function

    ''' <summary>
    ''' Both setting wrappers need gLocalCfg, which only AppInit1 creates.
    ''' </summary>
    Public Function SetLocalSetting(ByVal strKey As String, ByVal sValue As String) As Boolean
        Return gLocalCfg.SetData(strKey, sValue)
    End Function

    Public Function GetLocalSetting(ByVal strKey As String, Optional ByVal defaultVal As String = "") As String
        Return gLocalCfg.GetData(strKey, defaultVal)
    End Function
    ''' <summary>
    ''' Each form keeps its own XML settings file named after sFormName in DBS\FormIni, and the
    ''' folder is created on first use. The caller's variable receives a new XmlConfig each call.
    ''' </summary>
    Public Sub OpenFormConfigFile(ByRef cfgFile As XmlConfig, ByVal sFormName As String)
        Dim sPath As String = g_sAppPath & "\DBS\FormIni"

        'Windows XP 에서 MyDocuments 펴지면 실제로는 "내 문서" 폴더를 반환하지 않는다..ㅠㅠ
        If Not Directory.Exists(sPath) Then
            Directory.CreateDirectory(sPath)
        End If
        cfgFile = New XmlConfig(sPath & "\" & sFormName & ".dat")
    End Sub

    Public Sub WaitingFormShow(Optional ByVal sTitle As String = "Default", Optional ByVal sDesc As String = "Default")
        Cursor.Current = Cursors.WaitCursor
        ' frmWaiting disposes itself when frmMain closes; a later login in the same process needs a new one.
        If m_frmWaiting.IsDisposed Then m_frmWaiting = New frmWaiting
        m_frmWaiting.Show(frmMain)
        m_frmWaiting.Refresh()
    End Sub

    Public Sub WaitingFormClose()
        ' Hidden rather than closed so the same instance can be shown again.
        m_frmWaiting.Hide()
        Cursor.Current = Cursors.Default
    End Sub


    Private Function ProgramFilesx86() As String
        ' A 64-bit process, or a 32-bit one under WOW64 where PROCESSOR_ARCHITEW6432 is set, reads
        ' ProgramFiles(x86). An unset variable gives Nothing, which VB's string comparison treats
        ' as equal to String.Empty.
        If (8 = IntPtr.Size) Or (Environment.GetEnvironmentVariable("PROCESSOR_ARCHITEW6432") <> String.Empty) Then
            Return Environment.GetEnvironmentVariable("ProgramFiles(x86)")
        End If

        Return Environment.GetEnvironmentVariable("ProgramFiles")
    End Function
    ''' <summary>
    ''' Returns the text after the first occurrence of skey, skipping one separator character and
    ''' ending at the next ";": for "A=1;B=2;" with key "B", nPos becomes 6 and the result is "2".
    ''' The first match anywhere counts, even inside another key or value; a missing key, a missing
    ''' ";" or an empty value gives "".
    ''' </summary>
    Public Function WebResultParseData(ByVal stext As String, ByVal skey As String) As String
        '@PARAM:Key=Data,Key2=Data2;
        Dim nPos As Integer
        Dim nPos2 As Integer

        nPos = stext.IndexOf(skey)
        If nPos = -1 Then Return ""
        nPos += skey.Length + 1

        nPos2 = stext.IndexOf(";", nPos)
        If nPos2 = -1 Then Return ""

        If nPos = nPos2 Then Return ""

        Return stext.Substring(nPos, nPos2 - nPos)
    End Function

    Public Function GetDriveSerialNumber(Optional ByVal DriveLetter As String = "") As String
        Try
            ' Defaults to the first two characters of the app base directory, such as "C:", as the
            ' WMI logical disk device id.
            If DriveLetter = String.Empty Then DriveLetter = AppDomain.CurrentDomain.BaseDirectory.Substring(0, 2)
            Dim disk As New System.Management.ManagementObject("win32_logicaldisk.deviceid=""" & DriveLetter & """")
            disk.Get()
            Return disk.GetPropertyValue("VolumeSerialNumber").ToString
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "하드디스크 시리얼번호 Error!")
            ' Any failure shows a message and returns this fixed string in place of a serial.
            Return "FFFFFFFF"
        End Try
    End Function


    ''' <summary>
    ''' Turns a string into six digits: each character's ASCII code is written in decimal, the digit
    ''' string is cut into six-digit chunks, and the chunks are added. "ABCDEF" gives
    ''' "656667686970", then 656667 + 686970 = 1343637, and the last six digits "343637" are
    ''' returned. Non-ASCII characters encode as "?" (63).
    ''' </summary>
    Public Function GetNumeric6Encoding(ByVal sData As String)
        Dim iLength As Integer = sData.Length
        Dim sResult As String = String.Empty
        Dim bytArray As Byte()
        Dim nRet As Integer
        Dim sRet As String
        Dim i As Integer

        For i = 0 To iLength - 1
            bytArray = Encoding.ASCII.GetBytes(sData.Substring(i, 1))
            sResult &= bytArray(0).ToString
        Next

        ' Step 5 together with the i += 1 at the end of the body moves i by 6 each pass, so the
        ' chunks do not overlap; the last chunk may be shorter.
        For i = 0 To sResult.Length - 1 Step 5
            If i + 6 > sResult.Length Then
                nRet += Integer.Parse(sResult.Substring(i))
            Else
                nRet += Integer.Parse(sResult.Substring(i, 6))
            End If
            i += 1
        Next

        sRet = nRet.ToString
        Return sRet.Substring(sRet.Length - 6)
    End Function


    Public Function GetMyComputerName()
        Dim name As String
        Try
            ' MachineName can throw when the name cannot be read, and then a placeholder is
            ' returned.
            name = Environment.MachineName
        Catch
            Return "(UnKnown)"
        End Try
        Return name
    End Function

    Public Function GetMD5Hash(ByVal Input As String)
        'encode text to byte Array.
        Dim bytData() As Byte = System.Text.Encoding.UTF8.GetBytes(Input)
        ' Returns the MD5 of the UTF-8 bytes as 32 lowercase hex characters.
        Dim md5 As _
            System.Security.Cryptography.MD5CryptoServiceProvider = _
            New System.Security.Cryptography.MD5CryptoServiceProvider()
        ' Do the work.
        Dim bytMD5() As Byte = md5.ComputeHash(bytData)

        Dim sb As New StringBuilder
        For Each b In bytMD5
            sb.Append(b.ToString("x2").ToLower())
        Next
        Return sb.ToString()
    End Function

    Public Function GetMD5toNum(ByVal sData As String) As String
        ' The hex digits encode as 48 to 57 and the letters a to f as 97 to 102 before chunking.
        Return GetNumeric6Encoding(GetMD5Hash((sData)))
    End Function

    ''' <summary>
    ''' Builds a six-digit code from the volume serial of the app's drive and compares it with the
    ''' value stored under the option 오프라인영구인증번호. The serial is encoded to six digits, the constant
    ''' is added, the result is padded to at least six digits, and it is then hashed and encoded
    ''' again. Returns True only on an exact match; an empty stored value always fails.
    ''' </summary>
    Public Function OffLinePermanentCheck() As Boolean
        Dim nMachineNo As Integer
        Dim sSavedVal As String
        Dim sCode As String
        Dim nCode As Integer


        ' When the serial lookup fails, the fallback string is encoded the same way as a real
        ' serial.
        nMachineNo = Integer.Parse(GetNumeric6Encoding(GetDriveSerialNumber))


        nCode = nMachineNo + 51

        sCode = Format(nCode, "000000")

        ' 세번체크
        sCode = GetMD5toNum(sCode)

        sSavedVal = GetOptionValue("오프라인영구인증번호", "")

        If sSavedVal = String.Empty Or (Not sSavedVal = sCode) Then
            Return False
        End If


        Return True
    End Function

End Module
