' Imports asset records from an Excel workbook into the database, using the grid dgList as the
' only working store between steps. The user picks a workbook, and its Sheet1 is read through
' OleDb into the grid. CheckDataValidation then checks the headers and values, resolves every
' reference name to its code and keeps that code in the cell's Tag. SaveData first inserts
' still-unregistered vendors, items, zones, departments and users, filling in their Tags, and then
' inserts one assets row per grid row from the values and Tags. Because the Tags are filled only
' by validation, importing always reruns validation before saving.
Imports mjLib.clsConvert
Imports mjDBLibBase
Imports System.Windows.Forms
Imports System.Data.OleDb

Public Class frmDataImport
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends a progress or result line to the on-form log list; the save routines call it once
    ''' per inserted reference record.
    ''' </summary>
    Private Sub AddLog(ByVal sMsg As String)
        lstLog.Items.Add(sMsg)
    End Sub

#Region "초기화함수"
    ''' <summary>
    ''' Prepares the file dialog, the grid style and the log list once, when the form loads.
    ''' </summary>
    Private Sub InitControls()
        Dim folderPath As String
        ' The folder saved by the previous import is used first; with no stored setting the
        ' program folder g_sAppPath is the fallback.
        folderPath = modMain.GetLocalSetting("DataImportPath", "")
        If folderPath = "" Then
            folderPath = g_sAppPath
        End If
        OpenFileDialog1.InitialDirectory = folderPath
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Filter = "xls(*.xls;*.xlsx)|*.xls;*.xlsx|모든 파일(*.*)|*.*"
        dgList.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.MS07_Silver)

        ' Places the log list over the area of Panel1, so the two occupy the same spot on the
        ' form.
        lstLog.Bounds = Panel1.Bounds
    End Sub
#End Region

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the main form's icon, then runs the one-time control setup.
        Me.Icon = frmMain.Icon
        InitControls()
    End Sub

    ''' <summary>
    ''' Loads the chosen workbook's Sheet1 into dgList as a bound DataView, replacing whatever the
    ''' grid showed before, such as the unbound sample columns.
    ''' </summary>
    Private Sub btnFolderFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolderFind.Click
        Dim sPath As String
        Dim sConnstring As String
        Dim cnXls As OleDb.OleDbConnection
        Dim cmdXls As OleDb.OleDbCommand
        Dim daXls As OleDb.OleDbDataAdapter
        Dim dsXls As DataSet

        If Me.OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            sPath = Me.OpenFileDialog1.FileName
            txtFilePath.Text = sPath
            ' Saves only the folder, for the next dialog's starting directory (either separator).
            modMain.SetLocalSetting("DataImportPath", sPath.Substring(0, sPath.LastIndexOfAny("\/".ToCharArray())))

            ' DataSource is cleared first because a DataGridView throws on Rows.Clear while it is
            ' data-bound; clearing rows and columns then removes any unbound sample layout.
            dgList.DataSource = Nothing
            dgList.Rows.Clear()
            dgList.Columns.Clear()

            ' The provider is chosen by extension: ".xlsx" goes to the ACE 12.0 provider and
            ' anything else, such as ".xls", goes to Jet 4.0 with Excel 8.0.
            If sPath.EndsWith("xlsx", StringComparison.OrdinalIgnoreCase) Then
                sConnstring = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & sPath & "; Extended Properties=Excel 12.0;"
            Else
                sConnstring = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sPath & ";Extended Properties=Excel 8.0;"
            End If
            ' Mono has no OleDb: its connection throws, and the half-made one's finalizer ends the program.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then MessageBox.Show("OleDb is not implemented", "엑셀파일 열기 실패") : Exit Sub
            cnXls = New OleDb.OleDbConnection(sConnstring)

            Try
                ' A failed open, such as a missing provider or a locked file, shows the error,
                ' releases the connection and leaves the grid empty.
                cnXls.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "엑셀파일 열기 실패")
                cnXls.Dispose()
                Exit Sub
            End Try

            ' Only the sheet named Sheet1 is read; its first row becomes the grid's column
            ' headers, which CheckDataValidation compares with m_sSupportCols.
            cmdXls = New System.Data.OleDb.OleDbCommand("SELECT * FROM [Sheet1$]", cnXls)
            daXls = New System.Data.OleDb.OleDbDataAdapter
            daXls.SelectCommand = cmdXls
            Try
                dsXls = New DataSet
                daXls.Fill(dsXls)

                ' The grid binds to the first table's DefaultView, so cell values come straight
                ' from the sheet, with blank cells arriving as DBNull.
                dgList.DataSource = dsXls.Tables(0).DefaultView
            Catch ex As Exception
                MessageBox.Show(ex.Message, "엑셀파일 열기 실패")
                Exit Sub
            Finally
                ' The Finally block releases the adapter, the command and the connection on both
                ' paths; the filled DataSet stays alive through the grid's binding.
                daXls.Dispose()
                cmdXls.Dispose()

                cnXls.Dispose()
            End Try

            Dim col As DataGridViewColumn
            ' Sorting is turned off so that grid row indexes keep the sheet's row order, which the
            ' row numbers in validation and save messages rely on.
            For Each col In dgList.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End If
    End Sub

    ''' <summary>
    ''' Holds the 22 column headers, in order, that an import file must carry; the sample builder
    ''' creates its columns from it, and validation compares the count and each header position
    ''' against it.
    ''' </summary>
    Private m_sSupportCols() As String = {"품목명", "자산명", "모델명", "시리얼", "규격", "취득일자", "취득가액", _
                            "부서명", "위치명", "담당자명", "사용자명", "구매처명", "바코드", "메모", _
                            "추가항목1", "추가항목2", "추가항목3", "추가항목4", "추가항목5", "추가항목6", "추가항목7", "추가항목8"}

    ''' <summary>
    ''' Builds an unbound grid with the 22 supported columns and two example rows, then hands it to
    ''' dgList.ExportToExcel as a template for the user.
    ''' </summary>
    Private Sub btnShowSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSample.Click
        Dim i As Integer

        Dim oval_excel As Object
        ' The registry value Excel.Application\CurVer is read only to see whether Excel is
        ' registered; when it is missing or empty the user is told and nothing is built.
        oval_excel = My.Computer.Registry.GetValue( _
        "HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)

        If oval_excel Is Nothing Or oval_excel = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "")
            Exit Sub
        End If

        dgList.DataSource = Nothing
        dgList.Rows.Clear()
        dgList.Columns.Clear()

        ' Each column gets the header text as both its name and its caption, so later lookups by
        ' name such as Columns("품목명") work on the sample too.
        For i = 0 To m_sSupportCols.Length - 1
            dgList.Columns.Add(m_sSupportCols(i), m_sSupportCols(i))
        Next
        dgList.Rows.Add("컴퓨터", "노트북", "A-37", "0102257", "펜4-1G", "2011-05-10", "1500000", _
                        "총무부", "1층", "관리자", "관리자", "H마트", "080123456", "메모사항을 여기에 입력합니다.", _
                        "추가항목1", "추가항목2", "추가항목3", "추가항목4", "추가항목5", "추가항목6", "추가항목7", "추가항목8")

        dgList.Rows.Add("컴퓨터", "모니터", "ABC-100", "145741", "19인치", "2011-02-25", "300000", _
                        "총무부", "1층", "관리자", "관리자", "H마트", "080123456", "", _
                        "추가항목1", "추가항목2", "추가항목3", "추가항목4", "추가항목5", "추가항목6", "추가항목7", "추가항목8")

        dgList.ExportToExcel()
    End Sub

#Region "데이터 가져오기"
    ''' <summary>
    ''' Runs the whole import: it needs a loaded file and a Yes answer, then validates, saves and
    ''' reports.
    ''' </summary>
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        '파일선택 확인
        If dgList.RowCount = 0 Then
            MyMsg("먼저 [파일찾기]버튼을 눌러 가져올 엑셀파일을 선택하셔야 합니다.", "")
            Exit Sub
        End If

        If MyYesNo("정말 가져오기 하시겠습니까?", "가져오기", False) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Validation is repeated here even after a separate check, because it is what writes the
        ' reference codes into the cell Tags that SaveData reads.
        If CheckDataValidation() = False Then Exit Sub

        ' The bar runs from 0 to the row count and is advanced once per asset row inserted, so it
        ' stays at the start while reference records are being created.
        ProgressBar1.Maximum = dgList.RowCount
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        ' On failure the bar is hidden and the import stops; rows and reference records inserted
        ' before the failure are not removed by this method.
        If SaveData() = False Then
            ProgressBar1.Visible = False
            Exit Sub
        End If
        ProgressBar1.Visible = False

        AddLog("가져오기 완료!")
        MyMsg("가져오기를 완료했습니다.", "")

    End Sub

    ''' <summary>
    ''' Checks the grid in a fixed order and stops at the first problem, after showing a message
    ''' that names the column and the 1-based row. Besides checking, it changes the grid: amount
    ''' cells are normalised, reference cells get their codes in Tag, and duplicate serials or
    ''' barcodes may be blanked.
    ''' </summary>
    Private Function CheckDataValidation() As Boolean
        AddLog("데이터 검사중...")

        ' A file with any other column count than 22 is rejected before any header is compared.
        If m_sSupportCols.Length <> dgList.ColumnCount Then
            MyMsg("엑셀파일의 양식이 올바르지 않습니다. [샘플양식]과 동일해야 합니다." & vbCrLf & vbCrLf & _
                  "  -> 칼럼수가 서로 다릅니다.", "")
            Return False
        End If

        Dim colIdx As Integer = 0
        ' Headers must match position by position; for example, swapping 모델명 and 시리얼 fails at
        ' column 3, reported 1-based.
        While colIdx < dgList.ColumnCount
            If dgList.Columns(colIdx).HeaderText <> m_sSupportCols(colIdx) Then
                MyMsg("엑셀파일의 양식이 올바르지 않습니다. [샘플양식]과 동일해야 합니다." & vbCrLf & vbCrLf & _
                      "  ->" & CStr(colIdx + 1) & "열이 서로 다릅니다.", "")
                Return False
            End If

            colIdx = colIdx + 1
        End While

        '--- 필드별 Not Null 및 타입 체크
        If CheckDataValidate_NotNull(dgList.Columns("품목명").Index) = False Then Return False
        If CheckDataValidate_NotNull(dgList.Columns("자산명").Index) = False Then Return False

        If CheckDataValidate_NotNull(dgList.Columns("부서명").Index) = False Then Return False
        If CheckDataValidate_NotNull(dgList.Columns("위치명").Index) = False Then Return False

        ' The date check skips blank cells, while the amount check sets blank cells to 0 and
        ' strips thousands separators, so SaveData can convert every amount.
        If CheckDataValidate_Date(dgList.Columns("취득일자").Index) = False Then Return False
        If CheckDataValidate_Numeric(dgList.Columns("취득가액").Index) = False Then Return False

        ' Items, departments and locations all share codetree and are told apart by the code's
        ' first letter, I, D or Z; the matching auto-save box decides whether an unknown name is
        ' an error or is left for SaveItem to insert.
        If CheckDataValidate_Reference(dgList.Columns("품목명").Index, "codetree", "code", "cdname", "code like 'I%'", chkAutoSaveItem.Checked) = False Then Return False
        If CheckDataValidate_Reference(dgList.Columns("부서명").Index, "codetree", "code", "cdname", "code like 'D%'", chkAutoSaveDept.Checked) = False Then Return False
        If CheckDataValidate_Reference(dgList.Columns("위치명").Index, "codetree", "code", "cdname", "code like 'Z%'", chkAutoSaveZone.Checked) = False Then Return False

        ' Both the person-in-charge column and the user column resolve against local_user, so a
        ' name appearing in either one maps to the same user code.
        If CheckDataValidate_Reference(dgList.Columns("담당자명").Index, "local_user", "code", "username", "", chkAutoSaveUser.Checked) = False Then Return False
        If CheckDataValidate_Reference(dgList.Columns("사용자명").Index, "local_user", "code", "username", "", chkAutoSaveUser.Checked) = False Then Return False
        If CheckDataValidate_Reference(dgList.Columns("구매처명").Index, "customer", "code", "compname", "", chkAutoSaveCust.Checked) = False Then Return False

        Dim iRowIdx As Integer
        Dim iRetVal As Integer

        ' Serial and barcode uniqueness are checked row by row, and only when their boxes are
        ' ticked.
        For iRowIdx = 0 To dgList.RowCount - 1
            If chkSerialDuplication.Checked Then
                ' DBNull.ToString gives an empty string, so blank and DBNull cells both count as
                ' passing, with 1, and are not looked up.
                If String.IsNullOrEmpty(dgList.Item(dgList.Columns(g_RenFids(1).itemName).Index, iRowIdx).Value.ToString()) Then
                    iRetVal = 1
                Else
                    iRetVal = modMain_SQL.ModValidateUniq(dgList.Item(dgList.Columns(g_RenFids(1).itemName).Index, iRowIdx).Value, _
                                                        g_RenFids(1).itemName, True, "assets", "serialno", "")
                End If

                ' For the result of ModValidateUniq, 0 aborts validation, and 2 clears the cell so
                ' that the asset is saved without that value; any other result keeps the cell as
                ' it is.
                If iRetVal = 0 Then
                    Return False
                ElseIf iRetVal = 2 Then
                    dgList.Item(dgList.Columns(g_RenFids(1).itemName).Index, iRowIdx).Value = ""
                End If
            End If

            If chkBcodeDuplication.Checked Then
                If String.IsNullOrEmpty(dgList.Item(dgList.Columns("바코드").Index, iRowIdx).Value.ToString()) Then
                    iRetVal = 1
                Else
                    iRetVal = modMain_SQL.ModValidateUniq(dgList.Item(dgList.Columns("바코드").Index, iRowIdx).Value, _
                                                        "바코드", True, "assets", "bcode", "")
                End If

                If iRetVal = 0 Then
                    Return False
                ElseIf iRetVal = 2 Then
                    dgList.Item(dgList.Columns("바코드").Index, iRowIdx).Value = ""
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Fails on the first cell in the column that is DBNull or an empty string, reporting its
    ''' header and its 1-based row.
    ''' </summary>
    Private Function CheckDataValidate_NotNull(ByVal columnIndex As Integer) As Boolean
        Dim iRowIdx As Integer
        For iRowIdx = 0 To dgList.RowCount - 1
            If dgList.Item(columnIndex, iRowIdx).Value Is DBNull.Value OrElse _
               dgList.Item(columnIndex, iRowIdx).Value.ToString() = "" Then
                MyMsg("필수 필드에 데이터가 입력되지 않았습니다." & vbCrLf & vbCrLf & _
                      "칸위치: [" & dgList.Columns(columnIndex).HeaderText & "] " & CStr(iRowIdx + 1) & "행 ", "")
                Return False
            End If
        Next iRowIdx
        Return True
    End Function

    ''' <summary>
    ''' Resolves each name in a column to a code by looking it up in the whole reference table,
    ''' loaded once. An exact single match stores the code in the cell's Tag; a missing name is
    ''' allowed only when bAutoInsert is set; more than one match always fails.
    ''' </summary>
    Private Function CheckDataValidate_Reference(ByVal columnIndex As Integer, _
                                                 ByVal sTbl As String, ByVal sCodeField As String, ByVal sNameField As String, _
                                                 Optional ByVal sWhr As String = "", _
                                                 Optional ByVal bAutoInsert As Boolean = False) As Boolean
        Dim sSql As String
        ' Returns code and name in that order, since a match stores column 0 (the code) into the
        ' Tag.
        sSql = "SELECT " & sCodeField & ", " & sNameField & " FROM " & sTbl
        If sWhr <> "" Then
            sSql = sSql & " WHERE " & sWhr
        End If

        Dim tblCodeName As DataTable = gDB.GetDataTable(sSql)

        Dim iRowIdx As Integer
        For iRowIdx = 0 To dgList.RowCount - 1
            ' Blank cells are skipped and keep an unset Tag, which SaveData writes as an empty
            ' code.
            If dgList.Item(columnIndex, iRowIdx).Value Is DBNull.Value Then Continue For

            Dim rows() As DataRow
            ' Single quotes in the name are doubled for the DataTable filter syntax; for example,
            ' O'Neil becomes the filter cdname='O''Neil'.
            rows = tblCodeName.Select(sNameField & "='" & dgList.Item(columnIndex, iRowIdx).Value.ToString.Replace("'", "''") & "'")

            ' With auto-insert on, an unknown name leaves the Tag unset, and that empty Tag is
            ' what the Save routines look for when deciding what to insert.
            If rows.Length = 0 Then
                If bAutoInsert = True Then
                Else
                    MyMsg("미등록 기초자료 발견!" & vbCrLf & vbCrLf & _
                          "기초자료에 등록되지 않은 자료가 발견되었습니다." & vbCrLf & vbCrLf & _
                          "칸위치: [" & dgList.Columns(columnIndex).HeaderText & "] " & CStr(iRowIdx + 1) & "행 ", "")
                    tblCodeName.Dispose()
                    Return False
                End If
            ElseIf (rows.Length > 1) Then
                ' Duplicate names in the reference table are rejected, because the code would be
                ' ambiguous.
                MyMsg("동일 기초자료 발견!" & vbCrLf & vbCrLf & _
                "기초자료에 동일명칭 존재시 가져오기를 할 수 없습니다." & vbCrLf & vbCrLf & _
                "칸위치: [" & dgList.Columns(columnIndex).HeaderText & "] " & CStr(iRowIdx + 1) & "행 ", "")
                tblCodeName.Dispose()
                Return False
            Else
                ' Stores the code itself, not the name, so later steps can build inserts without
                ' another lookup.
                dgList.Item(columnIndex, iRowIdx).Tag = rows(0).Item(0)
            End If
        Next iRowIdx

        tblCodeName.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Accepts blank cells and anything VB's IsDate accepts; there is no range or format rule
    ''' beyond that.
    ''' </summary>
    Private Function CheckDataValidate_Date(ByVal columnIndex As Integer) As Boolean
        Dim iRowIdx As Integer
        For iRowIdx = 0 To dgList.RowCount - 1
            If dgList.Item(columnIndex, iRowIdx).Value Is DBNull.Value Then Continue For
            If IsDate(dgList.Item(columnIndex, iRowIdx).Value) = False Then
                MyMsg("날짜형식에 잘못된 값이 발견되었습니다." & vbCrLf & vbCrLf & _
                      "칸위치: [" & dgList.Columns(columnIndex).HeaderText & "] " & CStr(iRowIdx + 1) & "행 ", "")
                Return False
            End If
        Next iRowIdx
        Return True
    End Function

    ''' <summary>
    ''' Makes every amount cell numeric text ready for CDec in SaveData.
    ''' </summary>
    Private Function CheckDataValidate_Numeric(ByVal columnIndex As Integer) As Boolean
        Dim iRowIdx As Integer
        For iRowIdx = 0 To dgList.RowCount - 1
            If dgList.Item(columnIndex, iRowIdx).Value Is DBNull.Value Then
                ' A blank amount becomes 0, so no asset row is saved without an amount.
                dgList.Item(columnIndex, iRowIdx).Value = 0
                Continue For
            End If

            If IsNumeric(dgList.Item(columnIndex, iRowIdx).Value) = False Then
                MyMsg("숫자형식에 잘못된 값이 발견되었습니다." & vbCrLf & vbCrLf & _
                      "칸위치: [" & dgList.Columns(columnIndex).HeaderText & "] " & CStr(iRowIdx + 1) & "행 ", "")
                Return False
            Else
                ' IsNumeric accepts grouped values, so commas are removed afterwards; for example,
                ' "1,500,000" becomes "1500000".
                dgList.Item(columnIndex, iRowIdx).Value = dgList.Item(columnIndex, iRowIdx).Value.ToString().Replace(",", "")
            End If
        Next iRowIdx
        Return True
    End Function

    ''' <summary>
    ''' Inserts every user name that validation left without a code, taking the next six-digit code
    ''' from local_user. All the person-in-charge cells are handled first and then all the user
    ''' cells; after each insert the new code is copied to every still-unresolved cell with the same
    ''' name, so a name is inserted only once.
    ''' </summary>
    Private Function SaveUsers() As Boolean
        Dim sSql As String
        Dim sCode As String = ""
        Dim sNewName As String
        Dim iStart As Integer
        Dim iLoop As Integer
        Dim iRow As Integer
        Dim i As Integer

        ' Index 0 is the person-in-charge column and index 1 the user column; the loop over j
        ' walks them in that order.
        Dim userColumnIndex() As Integer = New Integer() {dgList.Columns("담당자명").Index, _
                                                          dgList.Columns("사용자명").Index}
        Dim deptColumnIndex As Integer = dgList.Columns("부서명").Index


        ' Fetches the next free code number once; it is then incremented locally after each
        ' insert, and -1 is treated as a failure to get one.
        Dim oMaxSN As Integer = gDB.GetNextSeq("local_user", "code", "", 999999)

        If oMaxSN = -1 Then
            Return False
        End If

        Dim j As Integer
        ' An unset Tag compares equal to "" in VB, so this picks up the names that validation
        ' could not resolve; cells filled by earlier propagation are skipped.
        For j = 0 To 1

            For iLoop = 0 To dgList.RowCount - 1
                If dgList.Item(userColumnIndex(j), iLoop).Value Is DBNull.Value Then Continue For
                If dgList.Item(userColumnIndex(j), iLoop).Tag = "" Then
                    ' Codes are six digits, so inserting stops once the counter passes 999999; for
                    ' example, 42 is formatted as "000042".
                    If oMaxSN > 999999 Then
                        MyWarning("사원코드가 최대값을 넘어 더이상 추가할 수 없습니다.", "")
                        Return False
                    End If

                    ' 2. 저장작업(insert)
                    sCode = Format(oMaxSN, "000000")
                    sNewName = dgList.Item(userColumnIndex(j), iLoop).Value

                    sSql = "INSERT INTO local_user"
                    sSql = sSql & " (code, username, loginid, loginpwd, deptcode, jobclass, telno1, hpno, email, bigo, reg_ucode, authcode)"
                    sSql = sSql & " VALUES ("
                    sSql = sSql & " '" & sCode & "'"
                    sSql = sSql & ",'" & gDB.CnvSQLData(sNewName) & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & "" & "'"
                    ' The new user's department is the department code already resolved on the
                    ' same row, which is why SaveData creates departments before users.
                    sSql = sSql & ",'" & dgList.Item(deptColumnIndex, iLoop).Tag & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & "" & "'"
                    sSql = sSql & ",'" & g_LoginUser.UserCode & "'"
                    sSql = sSql & ",''"
                    sSql = sSql & ")"

                    ' A zero or negative affected-row count is taken as failure and stops the
                    ' whole import.
                    If gDB.ExecuteNonQuery(sSql) <= 0 Then
                        MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                        Return False
                    End If

                    ' 3. 성공시 Data Grid 변경
                    AddLog("  등록완료 - " & sCode & " " & sNewName)

                    ' Propagates the new code: in the current column from the current row
                    ' downward, and in the user column (when the current column is the
                    ' person-in-charge column) from row 0, because that column has not been
                    ' processed yet.
                    For i = j To 1
                        If i = j Then
                            iStart = iLoop
                        Else
                            iStart = 0
                        End If
                        For iRow = iStart To dgList.RowCount - 1
                            If dgList.Item(userColumnIndex(i), iRow).Value Is DBNull.Value Then Continue For
                            If dgList.Item(userColumnIndex(i), iRow).Tag <> "" Then Continue For

                            If dgList.Item(userColumnIndex(i), iRow).Value = sNewName Then
                                dgList.Item(userColumnIndex(i), iRow).Tag = sCode
                            End If
                        Next iRow
                    Next i

                    ' 4. 순번 증가
                    oMaxSN = oMaxSN + 1
                End If
            Next iLoop

        Next j

        Return True
    End Function

    ''' <summary>
    ''' Inserts each unresolved vendor name into customer, using the same counter, the same
    ''' six-digit limit and the same same-name propagation as SaveUsers, over a single column.
    ''' </summary>
    Private Function SaveCust() As Boolean
        Dim sSql As String
        Dim sCode As String = ""
        Dim sNewName As String
        Dim iLoop As Integer
        Dim i As Integer

        Dim columnIndex As Integer = dgList.Columns("구매처명").Index

        ' One sequence fetch serves the whole loop; the local counter advances only after a
        ' successful insert.
        Dim oMaxSN As Integer = gDB.GetNextSeq("customer", "code", "", 999999)

        If oMaxSN = -1 Then
            Return False
        End If

        ' 1. insert
        For iLoop = 0 To dgList.RowCount - 1
            If dgList.Item(columnIndex, iLoop).Value Is DBNull.Value Then Continue For
            ' An unset Tag marks a name that validation found missing; cells already given a code
            ' by an earlier insert in this loop are skipped.
            If dgList.Item(columnIndex, iLoop).Tag = "" Then
                If oMaxSN > 999999 Then
                    MyWarning("업체코드가 최대값을 넘어 더이상 추가할 수 없습니다.", "")
                    Return False
                End If

                ' 2. 저장작업(insert)
                sCode = Format(oMaxSN, "000000")
                sNewName = dgList.Item(columnIndex, iLoop).Value

                sSql = "INSERT INTO customer"
                sSql = sSql & " (code, compname, reg_ucode)"
                sSql = sSql & " VALUES ("
                sSql = sSql & " '" & sCode & "'"
                sSql = sSql & ",'" & gDB.CnvSQLData(sNewName) & "'"
                sSql = sSql & ",'" & g_LoginUser.UserCode & "'"
                sSql = sSql & ")"

                If gDB.ExecuteNonQuery(sSql) <= 0 Then
                    MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                    Return False
                End If

                AddLog("  등록완료 - " & sCode & " " & sNewName)

                ' Every later unresolved cell with the same name gets the new code, so that name
                ' is not inserted again.
                For i = 0 To dgList.RowCount - 1
                    If dgList.Item(columnIndex, i).Value Is DBNull.Value Then Continue For
                    If dgList.Item(columnIndex, i).Tag <> "" Then Continue For

                    If dgList.Item(columnIndex, i).Value = sNewName Then
                        dgList.Item(columnIndex, i).Tag = sCode
                    End If
                Next i

                ' 3. 순번 증가
                oMaxSN = oMaxSN + 1
            End If
        Next iLoop

        Return True
    End Function

    ''' <summary>
    ''' Creates codetree entries for the unresolved names in one column, under the parent chosen in
    ''' the two combo boxes. Codes are ten characters: the initial letter followed by three 3-digit
    ''' level segments.
    ''' </summary>
    Private Function SaveItem(ByVal colname As String, ByVal cmbLv1 As ComboBox, ByVal cmbLv2 As ComboBox, ByVal initial As String) As Boolean
        Dim sSql As String
        Dim sCode As String
        Dim sNewName As String
        Dim sMaxCode As String
        Dim sPCode As String
        Dim iLevel As Integer
        Dim iLoop As Integer

        Dim sParentNameArray(2) As String
        Dim columnIndex As Integer
        columnIndex = dgList.Columns(colname).Index

        ' With no first-level choice, the new entries go at the top level under the pseudo-parent
        ' made of the initial and nine zeros, for example I000000000.
        If String.IsNullOrEmpty(cmbLv1.SelectedItem) OrElse cmbLv1.SelectedItem.Equals("미지정") Then
            sPCode = initial & "000000000"
            iLevel = 0
        ElseIf String.IsNullOrEmpty(cmbLv2.SelectedItem) OrElse cmbLv2.SelectedItem.Equals("미지정") Then
            ' The combo text is "code name", and InStr is 1-based, so for "I004000000 컴퓨터" it
            ' returns 11 and Substring(0, 10) gives the code "I004000000".
            sPCode = cmbLv1.SelectedItem.ToString.Substring(0, InStr(cmbLv1.SelectedItem, " ") - 1)
            iLevel = 1
        Else
            sPCode = cmbLv2.SelectedItem.ToString.Substring(0, InStr(cmbLv2.SelectedItem, " ") - 1)
            iLevel = 2
        End If

        ' The highest existing child code is fetched again on every row, so each new insert takes
        ' the next free segment number.
        For iLoop = 0 To dgList.RowCount - 1
            ' 1. 코드채번
            sMaxCode = gDB.GetMaxData("codetree", "code", "pcode='" & sPCode & "'")
            ' With no child yet, the parent code itself is used, so its segment at this level,
            ' which is 000, yields 001.
            If sMaxCode = "" Then sMaxCode = sPCode

            ' Takes the three-digit segment for this level and adds one; for example, at level 0
            ' with the max code I003000000, characters 1 to 3 give "003", which becomes "004".
            sMaxCode = sMaxCode.Substring(iLevel * 3 + 1, 3)
            sMaxCode = Format(CInt(sMaxCode) + 1, "000")

            sCode = sPCode.Substring(0, iLevel * 3 + 1) & sMaxCode
            ' Keeps the parent's prefix, appends the new segment and pads the lower levels with
            ' zeros; for example, level 0 gives I004000000, and level 1 under I004000000 gives
            ' I004001000.
            If iLevel < 2 Then sCode = sCode & StrDup((2 - iLevel) * 3, "0")

            sNewName = dgList.Item(columnIndex, iLoop).Value
            If dgList.Item(columnIndex, iLoop).Value Is DBNull.Value Then Continue For
            ' Only names that validation left without a code are inserted; names resolved by an
            ' earlier insert in this loop are skipped.
            If dgList.Item(columnIndex, iLoop).Tag = "" Then
                ' 3. 저장작업(insert)
                If iLevel = 0 Then
                    ' Stores the chain of names from the top level down to this entry; the parent
                    ' names come from the text after the first space in the combo items.
                    sParentNameArray(0) = sNewName
                    sParentNameArray(1) = String.Empty
                    sParentNameArray(2) = String.Empty
                ElseIf iLevel = 1 Then
                    sParentNameArray(0) = cmbLv1.SelectedItem.ToString.Substring(InStr(cmbLv1.SelectedItem, " "))
                    sParentNameArray(1) = sNewName
                    sParentNameArray(2) = String.Empty
                ElseIf iLevel = 2 Then
                    sParentNameArray(0) = cmbLv1.SelectedItem.ToString.Substring(InStr(cmbLv1.SelectedItem, " "))
                    sParentNameArray(1) = cmbLv2.SelectedItem.ToString.Substring(InStr(cmbLv2.SelectedItem, " "))
                    sParentNameArray(2) = sNewName
                End If

                Dim oCodeSN As Integer
                ' The sort order among siblings of the same parent is capped at 999; -1 stops the
                ' import.
                oCodeSN = gDB.GetNextSeq("codetree", "sortn", "pcode='" & sPCode & "'", 999)
                If oCodeSN = -1 Then Return False

                sSql = "insert into codetree (code,cdname,pcode,sortn,lv,pname1,pname2,pname3,reg_ucode) values ("
                sSql = sSql & "'" & sCode & "'"
                sSql = sSql & ",'" & gDB.CnvSQLData(sNewName) & "'"
                sSql = sSql & ",'" & sPCode & "'"
                sSql = sSql & ", " & CStr(oCodeSN)
                ' The stored level is one-based, so a top-level entry is saved with lv = 1.
                sSql = sSql & ", " & CStr(iLevel + 1)
                sSql = sSql & ",'" & gDB.CnvSQLData(sParentNameArray(0)) & "'"
                sSql = sSql & ",'" & gDB.CnvSQLData(sParentNameArray(1)) & "'"
                sSql = sSql & ",'" & gDB.CnvSQLData(sParentNameArray(2)) & "'"
                sSql = sSql & ",'" & g_LoginUser.UserCode & "'"
                sSql = sSql & ")"


                If gDB.ExecuteNonQuery(sSql) <= 0 Then
                    MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                    Return False
                End If

                ' 4. 성공시 Data Grid 변경
                AddLog("  등록완료 - " & sCode & " " & sNewName)

                Dim i As Integer
                ' The new code is copied to every unresolved cell in this column with the same
                ' name.
                For i = 0 To dgList.RowCount - 1
                    If dgList.Item(columnIndex, i).Value Is DBNull.Value Then Continue For

                    If dgList.Item(columnIndex, i).Tag <> "" Then Continue For

                    If dgList.Item(columnIndex, i).Value = sNewName Then
                        dgList.Item(columnIndex, i).Tag = sCode
                    End If
                Next i

            End If
        Next iLoop

        Return True
    End Function

    ''' <summary>
    ''' Creates missing reference records in a fixed order, then inserts one assets row per grid
    ''' row. Vendors, items, locations and departments come before users, because new users take
    ''' their department code from the Tags that department saving fills in.
    ''' </summary>
    Private Function SaveData() As Boolean
        '-----------------------------------------------------------------------------------------------------
        '기초자료 입력
        '-----------------------------------------------------------------------------------------------------
        If chkAutoSaveCust.Checked Then
            ' 구매처명 입력
            AddLog("미등록 업체등록중...")
            If SaveCust() = False Then Return False
        End If

        If chkAutoSaveItem.Checked Then
            AddLog("미등록 품목등록중...")
            If SaveItem("품목명", cmbItemLv1, cmbItemLv2, "I") = False Then Return False
        End If

        If chkAutoSaveZone.Checked Then
            AddLog("미등록 위치등록중...")
            If SaveItem("위치명", cmbZoneLv1, cmbZoneLv2, "Z") = False Then Return False
        End If

        If chkAutoSaveDept.Checked Then
            AddLog("미등록 부서등록중...")
            If SaveItem("부서명", cmbDeptLv1, cmbDeptLv2, "D") = False Then Return False
        End If

        If chkAutoSaveUser.Checked Then
            AddLog("미등록 사원등록중...")
            ' Users are saved last so that departments created just before already have their
            ' codes on each row.
            If SaveUsers() = False Then Return False
        End If

        '-----------------------------------------------------------------------------------------------------
        '자산정보 입력
        '-----------------------------------------------------------------------------------------------------
        AddLog("자산자료 저장중...")

        Dim sSql As String
        Dim iLoop As Integer

        sSql = "INSERT INTO assets"
        ' One insert is built per grid row; text values pass through gDB.CnvSQLData, while code
        ' columns are taken from the cell Tags.
        For iLoop = 0 To dgList.RowCount - 1
            ' insert
            '--- Insert   작업
            sSql = "INSERT INTO assets"
            sSql = sSql & " (assetname, modelname"
            sSql = sSql & ", itemcode, zonecode, deptcode, offrcode, usercode, custcode"
            sSql = sSql & ", serialno, spec, bcode, usestat"
            sSql = sSql & ", buydate, buyamount, bigo, reg_ucode, enddate"

            Dim i As Integer
            For i = 1 To 8
                sSql = sSql & ",ufield" & CStr(i)
            Next i
            sSql = sSql & ")"

            sSql = sSql & " VALUES ("
            sSql = sSql & " '" & gDB.CnvSQLData(dgList.Item("자산명", iLoop).Value.ToString()) & "'"
            sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("모델명", iLoop).Value.ToString()) & "'"

            ' These are the codes stored by validation or by the Save routines; an unset Tag ends
            ' up in the statement as an empty string.
            sSql = sSql & ",'" & dgList.Item("품목명", iLoop).Tag & "'"
            sSql = sSql & ",'" & dgList.Item("위치명", iLoop).Tag & "'"
            sSql = sSql & ",'" & dgList.Item("부서명", iLoop).Tag & "'"
            sSql = sSql & ",'" & dgList.Item("담당자명", iLoop).Tag & "'"
            sSql = sSql & ",'" & dgList.Item("사용자명", iLoop).Tag & "'"
            sSql = sSql & ",'" & dgList.Item("구매처명", iLoop).Tag & "'"

            sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("시리얼", iLoop).Value.ToString()) & "'"
            sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("규격", iLoop).Value.ToString()) & "'"
            sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("바코드", iLoop).Value.ToString()) & "'"
            ' Every imported asset is saved with usestat 0.
            sSql = sSql & ", " & 0

            ' Dates longer than ten characters keep only their first ten; for example, "2011-05-10
            ' 0:00:00" becomes "2011-05-10".
            If gDB.CnvSQLData(dgList.Item("취득일자", iLoop).Value.ToString()).Length > 10 Then
                sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("취득일자", iLoop).Value.ToString.Substring(0, 10)) & "'"
            Else
                sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("취득일자", iLoop).Value.ToString()) & "'"
            End If
            ' The amount is formatted with the invariant culture, so the decimal separator in the
            ' statement is always a period, whatever the user's locale.
            sSql = sSql & ", " & CDec(dgList.Item("취득가액", iLoop).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
            sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("메모", iLoop).Value.ToString()) & "'"
            sSql = sSql & ",'" & g_LoginUser.UserCode & "'"
            ' enddate is saved as an empty string; ufield1 to ufield8 take the 추가항목1 to 추가항목8
            ' columns in order.
            sSql = sSql & ",''"
            For i = 1 To 8
                sSql = sSql & ",'" & gDB.CnvSQLData(dgList.Item("추가항목" & CStr(i), iLoop).Value.ToString()) & "'"
            Next i
            sSql = sSql & ")"

            ' On a failed insert, the row is coloured red and selected, the 1-based row number is
            ' shown, and saving stops; earlier rows stay inserted.
            If gDB.ExecuteNonQuery(sSql) <= 0 Then
                MyMsg("가져오는 중 오류가 발생했습니다." & vbCrLf & vbCrLf & _
                      "행위치: " & CStr(iLoop + 1), "")
                dgList.Rows(iLoop).DefaultCellStyle.ForeColor = Color.Red
                dgList.CurrentCell = dgList.Item(0, iLoop)
                Return False
            End If

            ' Advances once per inserted asset, up to the maximum set by the caller.
            ProgressBar1.Value += 1
        Next iLoop

        Return True
    End Function
#End Region

    ''' <summary>
    ''' Runs the same validation as the import, but saves nothing; the Tags and cell changes it
    ''' makes are computed again by the import anyway.
    ''' </summary>
    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        '파일선택 확인
        If dgList.RowCount = 0 Then
            MyMsg("먼저 [파일찾기]버튼을 눌러 엑셀파일을 선택하셔야 합니다.", "")
            Exit Sub
        End If

        If MyYesNo("정말 자료검사를 하시겠습니까?", "자료검사", False) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The wait cursor covers the database lookups done during validation.
        Cursor.Current = Cursors.WaitCursor

        Dim bCheck As Boolean
        bCheck = CheckDataValidation()

        Cursor.Current = Cursors.Default

        If bCheck = False Then Exit Sub


        MyMsg("자료검사를 완료하였습니다." & vbCrLf & vbCrLf & "가져오기 가능한 자료입니다.", "")
    End Sub

    ''' <summary>
    ''' Ticking the master box ticks and locks every checkbox in Panel2 except those tagged chkAll,
    ''' chkBcodeDuplication or chkSerialDuplication; unticking it unticks and unlocks the same
    ''' boxes.
    ''' </summary>
    Private Sub chkAutoSaveAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSaveAll.CheckedChanged
        If chkAutoSaveAll.Checked = True Then
            For Each ctl As Control In Panel2.Controls
                If TypeOf (ctl) Is CheckBox AndAlso ctl.Tag <> "chkAll" And (ctl.Tag = "chkBcodeDuplication" Or ctl.Tag = "chkSerialDuplication") = False Then
                    DirectCast(ctl, CheckBox).Checked = True
                    DirectCast(ctl, CheckBox).Enabled = False
                End If
            Next
        Else
            For Each ctl As Control In Panel2.Controls
                If TypeOf (ctl) Is CheckBox AndAlso ctl.Tag <> "chkAll" And (ctl.Tag = "chkBcodeDuplication" Or ctl.Tag = "chkSerialDuplication") = False Then
                    DirectCast(ctl, CheckBox).Checked = False
                    DirectCast(ctl, CheckBox).Enabled = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The item category combos are enabled only while item auto-save is on, since SaveItem reads
    ''' them only then.
    ''' </summary>
    Private Sub chkAutoSaveItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSaveItem.CheckedChanged
        If chkAutoSaveItem.Checked = True Then
            cmbItemLv1.Enabled = True
            cmbItemLv2.Enabled = True
        Else
            cmbItemLv1.Enabled = False
            cmbItemLv2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The location combos follow the location auto-save box the same way.
    ''' </summary>
    Private Sub chkAutoSaveZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSaveZone.CheckedChanged
        If chkAutoSaveZone.Checked = True Then
            cmbZoneLv1.Enabled = True
            cmbZoneLv2.Enabled = True
        Else
            cmbZoneLv1.Enabled = False
            cmbZoneLv2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The department combos follow the department auto-save box the same way.
    ''' </summary>
    Private Sub chkAutoSaveDept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSaveDept.CheckedChanged
        If chkAutoSaveDept.Checked = True Then
            cmbDeptLv1.Enabled = True
            cmbDeptLv2.Enabled = True
        Else
            cmbDeptLv1.Enabled = False
            cmbDeptLv2.Enabled = False
        End If
    End Sub

#Region "첫번째 콤보박스 채우기"
    ''' <summary>
    ''' 기초자료 첫번째 콤보박스(분류1) 내용채우기
    ''' </summary>
    Private Sub FillCmb(ByVal cmb1 As ComboBox, Optional ByVal sWhr As String = "")
        ' Refills a combo with "미지정" plus "code name" entries from codetree, in sortn order, and
        ' selects the first real entry when there is one, or "미지정" when there is none.
        Dim rs As Common.DbDataReader = Nothing
        Dim sSql As String

        cmb1.Items.Clear()

        ' An empty filter becomes "1 = 1", so the WHERE clause is always valid SQL.
        sSql = "SELECT code, cdname FROM codetree WHERE "
        If String.IsNullOrEmpty(sWhr) Then
            sSql = sSql & "1 = 1"
        Else
            sSql = sSql & sWhr
        End If
        sSql = sSql & " ORDER BY sortn "
        ' "미지정" is added before the query, so it stays as the only entry when the query fails.
        cmb1.Items.Add("미지정")

        If gDB.ExecuteReader(sSql, rs) = False Then
            Exit Sub
        End If

        Do While (rs.Read())
            ' The code comes first, followed by a space, which is the layout the combo handlers
            ' and SaveItem split on.
            cmb1.Items.Add(rs("code") & " " & rs("cdname"))
        Loop
        rs.Close()

        ' Setting SelectedIndex raises SelectedIndexChanged, so filling a first-level combo also
        ' fills its second-level combo.
        If cmb1.Items.Count < 2 Then
            cmb1.SelectedIndex = 0
        Else
            cmb1.SelectedIndex = 1
        End If
    End Sub
#End Region

#Region "두번째 콤보박스 채우기"
    ''' <summary>
    ''' 품목분류 두번째 콤보박스(분류2) 내용채우기
    ''' </summary>
    Private Sub cmbItemLv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItemLv1.SelectedIndexChanged
        ' Rebuilds the item second-level combo from the children of the selected first-level code;
        ' choosing "미지정" leaves only "미지정" there.
        Dim sPCode As String = String.Empty

        If cmbItemLv1.SelectedItem.ToString.Equals("미지정") Then
            cmbItemLv2.Items.Clear()
            cmbItemLv2.Items.Add("미지정")
            cmbItemLv2.SelectedIndex = 0
        Else
            ' The parent code is the text before the first space of the selected item.
            sPCode = cmbItemLv1.SelectedItem.ToString.Substring(0, InStr(cmbItemLv1.SelectedItem, " ") - 1)
            FillCmb(cmbItemLv2, "pcode = '" & sPCode & "'")
        End If
    End Sub

    ''' <summary>
    ''' 위치분류 두번째 콤보박스(분류2) 내용채우기
    ''' </summary>
    Private Sub cmbZoneLv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZoneLv1.SelectedIndexChanged
        ' Same as the item handler, for the location combos.
        Dim sPCode As String = String.Empty

        If cmbZoneLv1.SelectedItem.ToString.Equals("미지정") Then
            cmbZoneLv2.Items.Clear()
            cmbZoneLv2.Items.Add("미지정")
            cmbZoneLv2.SelectedIndex = 0
        Else
            sPCode = cmbZoneLv1.SelectedItem.ToString.Substring(0, InStr(cmbZoneLv1.SelectedItem, " ") - 1)
            FillCmb(cmbZoneLv2, "pcode = '" & sPCode & "'")
        End If
    End Sub

    ''' <summary>
    ''' 부서분류 두번째 콤보박스(분류2) 내용채우기
    ''' </summary>
    Private Sub cmbDeptLv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeptLv1.SelectedIndexChanged
        ' Same as the item handler, for the department combos.
        Dim sPCode As String = String.Empty

        If cmbDeptLv1.SelectedItem.ToString.Equals("미지정") Then
            cmbDeptLv2.Items.Clear()
            cmbDeptLv2.Items.Add("미지정")
            cmbDeptLv2.SelectedIndex = 0
        Else
            sPCode = cmbDeptLv1.SelectedItem.ToString.Substring(0, InStr(cmbDeptLv1.SelectedItem, " ") - 1)
            FillCmb(cmbDeptLv2, "pcode = '" & sPCode & "'")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Loads the first-level category combos once the form is shown; this is skipped in the
    ''' designer, where there is no database.
    ''' </summary>
    Private Sub frmDataImport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.DesignMode Then
            Return
        End If

        FillCmb(cmbItemLv1, "code LIKE 'I%' AND lv = 1")
        FillCmb(cmbZoneLv1, "code LIKE 'Z%' AND lv = 1")
        FillCmb(cmbDeptLv1, "code LIKE 'D%' AND lv = 1")
    End Sub

    Private Sub chkBcodeDulication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBcodeDuplication.CheckedChanged

    End Sub

    Private Sub chkSerialDuplication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSerialDuplication.CheckedChanged

    End Sub
End Class
