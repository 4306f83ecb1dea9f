' Pulls a stocktaking database off a connected PDA, merges its changes into the PC database and
' puts the updated file back on the device. The import button runs three steps in a fixed order.
' CmdCopyToPC copies dbMain.db from the device into the local PDA_WORK folder and keeps a
' timestamped backup. ImportDB then applies every row flagged rowmodify=1 in that copy to the PC
' database (gDB) and clears the flags in the copy. CmdCopyToPDA writes the copy back, so the
' device does not send the same rows again. The device connection is opened when the form is shown
' and reopened before each copy.
Imports mjDBLibBase
Imports mjDBLibSQLite
Imports System.Data.SQLite
Imports System.Data.Common
Imports System.Math
Imports mjPDA

Public Class frmPdaImport
    ''' <summary>
    ''' Schema version the PDA database must report exactly; ChkPdaDbVersion rejects both higher and
    ''' lower values.
    ''' </summary>
    Const LAST_DB_VER As Integer = 1

    ''' <summary>
    ''' Device connection object, created and connected in the Shown handler and reused by the
    ''' button handler and both copy functions.
    ''' </summary>
    Dim m_PDA As mjRAPI
    ''' <summary>
    ''' Local working folder set by InitControls; the copy functions read and write dbMain.db here.
    ''' </summary>
    Dim m_sLocalPath As String

    ''' <summary>
    ''' PDA의 데이터를 PC로 가져옴
    ''' </summary>
    Private Function ImportDB() As Boolean
        ' DB2 is the local working copy of the PDA database, while gDB is the PC database; every
        ' UPDATE below goes to one or the other on purpose.
        Dim DB2 As New mjSQLite
        Dim strConn As New System.Data.SQLite.SQLiteConnectionStringBuilder
        Dim strDBPath2 As String

        strDBPath2 = g_sAppPath & "\PDA_WORK\dbMain.db"

        Try
            ' The connection string is built through the builder's keys, including the password
            ' the PDA file is opened with.
            strConn("Data Source") = strDBPath2
            strConn("Version") = "3"
            strConn("Password") = "YOUR_DB_PASSWORD"

            If Not DB2.DBOpen(strConn.ConnectionString) Then Return False
            ' A version mismatch ends the import before any row is read, so neither database is
            ' changed.
            If Not ChkPdaDbVersion(DB2) Then Return False

            Dim SQL As String = ""
            Dim rs As DbDataReader = Nothing

            '-----------------------------------------------------------------------------------------
            ' 1. 재물조사 결과 가져오기
            '-----------------------------------------------------------------------------------------
            SQL = "select * from stocktaking_t where rowmodify=1 order by mcode"
            If DB2.ExecuteReader(SQL, rs) = False Then Return False
            ' The count uses the same filter as the reader, so the progress bar reaches exactly
            ' its maximum.
            Dim nTotal As Integer = DB2.GetRowCount("stocktaking_t", "rowmodify=1")

            Dim nCount As Integer = 0

            ProgressBar1.Value = 0
            ProgressBar1.Maximum = nTotal

            AddLog("가져온 자료 내역")

            ' -1 means no master code has been seen yet, so the first row does not trigger a
            ' master update.
            Dim nMCode As Integer = -1
            Do While rs.Read()
                ' Rows arrive ordered by mcode, so a change of code means the previous master's
                ' rows are all written. For mcodes 5,5,7, master 5 is recalculated when the first
                ' 7 row arrives, and master 7 after the loop.
                If rs.Item("mcode") <> nMCode Then
                    If nMCode <> -1 Then
                        '마스터 결과 업데이트
                        UpdateStockTakingMast(nMCode)
                    End If
                    nMCode = rs.Item("mcode")
                End If

                '[1] PC의 재물조사 히스토리 업데이트
                SQL = "UPDATE stocktaking_t SET"
                ' Numeric keys and results go through ToSqlInt, so they are written as plain
                ' integers; text goes through CnvSQLData inside quotes.
                SQL &= " resultd = " & ToSqlInt(rs("resultd"))
                SQL &= ",bigo = '" & gDB.CnvSQLData(rs!bigo) & "'"
                SQL &= " WHERE mcode = " & ToSqlInt(rs("mcode")) & " AND asetcode = " & ToSqlInt(rs("asetcode"))
                ' A return of 1 from stocktakingLog aborts the whole import; Finally still closes
                ' the PDA copy.
                If stocktakingLog(rs!mcode, rs!asetcode, "수정") = 1 Then Return False
                gDB.ExecuteNonQuery(SQL)

                nCount += 1 '처리건수 증가

                'PDA의 재물조사 히스토리 업데이트
                SQL = "UPDATE stocktaking_t SET"
                ' Clearing the flag only in the working copy matters because that copy is what
                ' CmdCopyToPDA sends back.
                SQL &= " rowmodify = 0"
                SQL &= " WHERE mcode = " & ToSqlInt(rs("mcode")) & " AND asetcode = " & ToSqlInt(rs("asetcode"))
                If stocktakingLog(rs!mcode, rs!asetcode, "수정") = 1 Then Return False
                DB2.ExecuteNonQuery(SQL)

                ProgressBar1.Value += 1
            Loop
            '마스터 결과 업데이트
            If nMCode <> -1 Then
                UpdateStockTakingMast(nMCode)
            End If
            rs.Close()

            AddLog(" □ 재물조사 처리내역: " & nCount & "건")

            '-----------------------------------------------------------------------------------------
            ' 2. 고정자산 정보 업데이트
            '-----------------------------------------------------------------------------------------
            nCount = 0
            ' The INNER JOIN on codetree leaves out flagged assets whose zone has no codetree
            ' entry, so those stay flagged and are never read.
            SQL = "SELECT a.code, a.assetname, a.usestat, c001.cdname AS usestat_name"
            SQL &= ", a.zonecode, cz.cdname AS zonename, a.usercode, uu.username"
            SQL &= " FROM assets a"
            SQL &= " INNER JOIN codetree AS cz ON a.zonecode = cz.code"
            SQL &= " LEFT JOIN local_user AS uu ON a.usercode = uu.code"
            SQL &= " LEFT JOIN codebases AS c001 ON a.usestat = c001.code AND c001.cdediv='001'"
            SQL &= " WHERE a.rowmodify=1"

            If DB2.ExecuteReader(SQL, rs) = False Then Return False
            ' This count can be larger than the reader's rows because of that INNER JOIN; the bar
            ' may then stop short of full, but it cannot overflow.
            nTotal = DB2.GetRowCount("assets", "rowmodify=1")

            ProgressBar1.Value = 0
            ProgressBar1.Maximum = nTotal

            Do While rs.Read()
                '#############################################################################
                '원본DB에서 해당자산을 찾아서
                '아래 정보가 변경되었다면 히스토리를 생성한다.
                '사용상태, 위치, 사용자
                '------------------------------

                SQL = "SELECT a.usestat, c001.cdname AS usestat_name"
                SQL &= ", a.zonecode, cz.cdname AS zonename, a.usercode, uu.username"
                SQL &= " FROM assets a"
                SQL &= " INNER JOIN codetree AS cz ON a.zonecode = cz.code"
                SQL &= " LEFT JOIN local_user AS uu ON a.usercode = uu.code"
                SQL &= " LEFT JOIN codebases AS c001 ON a.usestat = c001.code AND c001.cdediv='001'"
                SQL &= " WHERE a.code = " & ToSqlInt(rs("code"))
                Dim recsetA As DataTable
                recsetA = gDB.GetDataTable(SQL)
                ' An asset missing on the PC only raises a warning. Its PDA flag is left set and
                ' the bar is not advanced, so it is reported again on the next import.
                If recsetA Is Nothing OrElse recsetA.Rows.Count < 1 Then
                    MyWarning("PC에 존재하지 않는 자산코드발견!" & vbCrLf & "자산코드:" & rs("code") & vbCrLf & "자산명:" & rs("assetname"), "")
                Else
                    Dim r As System.Data.DataRow = recsetA.Rows.Item(0)

                    Dim bHistory As Boolean = False

                    Dim old_caption As String
                    Dim new_caption As String

                    ' Each of the three compared fields that differs writes its own history entry,
                    ' so one asset can get up to three entries in one import.
                    If rs!usestat <> r!usestat Then
                        ' usestat_name comes from a LEFT JOIN and is DBNull for a status missing from codebases.
                        old_caption = r!usestat_name.ToString
                        new_caption = rs!usestat_name.ToString
                        AssetHistorySave(rs!code, "사용상태 변경(PDA)", old_caption, new_caption)
                        bHistory = True
                    End If

                    ' zonename comes through the INNER JOIN and is used as is, without the
                    ' ToString used for the LEFT JOIN columns.
                    If rs!zonecode <> r!zonecode Then
                        old_caption = r!zonename
                        new_caption = rs!zonename
                        AssetHistorySave(rs!code, "위치 변경(PDA)", old_caption, new_caption)
                        bHistory = True
                    End If

                    ' username comes from a LEFT JOIN; ToString turns a missing user into an empty
                    ' caption instead of failing.
                    If rs!usercode <> r!usercode Then
                        old_caption = r!username.ToString
                        new_caption = rs!username.ToString
                        AssetHistorySave(rs!code, "사용자 변경(PDA)", old_caption, new_caption)
                        bHistory = True
                    End If

                    recsetA.Dispose()

                    ' The PC row is rewritten with all three PDA values only when at least one
                    ' differs, and only such assets are counted.
                    If bHistory Then
                        SQL = "UPDATE assets SET"
                        SQL &= " usestat = " & ToSqlInt(rs("usestat"))
                        SQL &= ",zonecode = '" & gDB.CnvSQLData(rs("zonecode").ToString) & "'"
                        SQL &= ",usercode = '" & gDB.CnvSQLData(rs("usercode").ToString) & "'"
                        SQL &= " WHERE code = " & ToSqlInt(rs("code"))
                        gDB.ExecuteNonQuery(SQL)

                        nCount += 1 '처리건수 증가
                    End If

                    'PDA DB의 업데이트 Flag
                    SQL = "UPDATE assets SET"
                    SQL &= " rowmodify = 0"
                    SQL &= " WHERE code = " & ToSqlInt(rs("code"))
                    DB2.ExecuteNonQuery(SQL)

                    ProgressBar1.Value += 1
                End If
                '#############################################################################
            Loop
            rs.Close()
            AddLog(" □ 고정자산 정보: " & nCount & "건")

            Return True

        Catch ex As Exception
            ' Any exception, including ToSqlInt on a non-numeric or null value, ends the import
            ' here with False. PC updates already executed stay in place.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "ImportDB Error!")
            Return False
        Finally
            ' Runs on every exit path, including the early Return False lines, so the working copy
            ' is always closed before CmdCopyToPDA copies it.
            DB2.DBClose(True)
        End Try

    End Function

    Private Sub AddLog(ByVal sText As String)
        ListBox1.Items.Add(sText)
    End Sub

    ''' <summary>
    ''' CLng throws on DBNull or non-numeric text. The invariant culture keeps group separators out
    ''' of the SQL, so 1234 stays "1234".
    ''' </summary>
    Private Function ToSqlInt(ByVal value As Object) As String
        Return CLng(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' 재물조사 마스터 업데이트: 결과상태
    ''' </summary>
    Private Function UpdateStockTakingMast(ByVal masterCode As Integer) As Boolean
        Dim nResult As Integer = 0
        Dim SQL As String

        ' Result priority: any row still 0 makes the master 0, otherwise any row 2 makes it 2,
        ' otherwise 1. Rows 1,2,1 give 2, and rows 1,0,2 give 0. A master with no rows gets 1.
        If gDB.GetRowCount("stocktaking_t", "mcode = " & masterCode & " AND resultd = 0") > 0 Then
            nResult = 0 '미완료
        ElseIf gDB.GetRowCount("stocktaking_t", "mcode = " & masterCode & " AND resultd = 2") > 0 Then
            nResult = 2 '처리중
        Else
            nResult = 1 '완료
        End If

        SQL = "UPDATE stocktaking_m SET"
        SQL &= " resultm = " & nResult.ToString
        ' Also records the import time in a fixed format, independent of the PC's regional
        ' settings.
        SQL &= ", pda_inout = " & 2 'PDA OUT
        SQL &= ", pda_intime = '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        SQL &= " WHERE code = " & masterCode
        ' A return of 1 from stocktakingLog skips the update. ImportDB ignores this function's
        ' return value, so the import carries on.
        If stocktakingLog(-3, -3, "수정") = 1 Then Return False
        gDB.ExecuteNonQuery(SQL)

        Return True
    End Function

    ''' <summary>
    ''' PDA DB의 버전 확인
    ''' </summary>
    Private Function ChkPdaDbVersion(ByVal DB2 As mjSQLite) As Boolean
        Dim SQL As String
        SQL = "SELECT MAX(ver) FROM dbversion WHERE dbid='pdamain'"
        ' MAX over the dbversion rows for 'pdamain' picks the newest version recorded in the file.
        Dim nVer As Integer = DB2.ExecuteScalar(SQL)
        ' A newer file asks for a newer PC program and an older file is refused outright; only an
        ' equal version continues.
        If nVer = LAST_DB_VER Then
            Return True
        ElseIf nVer > LAST_DB_VER Then
            MyWarning("PDA DB의 버전이 높아 현재 프로그램과 호환되지 않습니다." & vbCrLf & vbCrLf & _
                      "상위버전의 PC프로그램을 재설치하시기 바랍니다." & vbCrLf & vbCrLf & _
                      "▶현재DB버전:" & nVer & vbCrLf & _
                      "▶호환가능DB버전:" & LAST_DB_VER & vbCrLf & vbCrLf & _
                      "문의전화: 0000-0000 샘플소프트 고객지원실", "")
            Return False
        Else
            MyWarning("PDA DB의 버전이 낮아 현재 프로그램과 호환되지 않습니다." & vbCrLf & vbCrLf & _
                      "▶현재DB버전:" & nVer & vbCrLf & _
                      "▶호환가능DB버전:" & LAST_DB_VER & vbCrLf & vbCrLf & _
                      "문의전화: 0000-0000 샘플소프트 고객지원실", "")
            Return False
        End If
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub InitControls()
        '작업경로 설정: 없으면 생성
        m_sLocalPath = g_sAppPath & "\PDA_WORK"
        ' Creates the work folder and its backup subfolder, which CmdCopyToPC needs before it
        ' copies and backs up.
        If Not System.IO.Directory.Exists(g_sAppPath & "\PDA_WORK") Then
            System.IO.Directory.CreateDirectory(g_sAppPath & "\PDA_WORK")
        End If
        If Not System.IO.Directory.Exists(g_sAppPath & "\PDA_WORK\Backup_PDA2PC") Then
            System.IO.Directory.CreateDirectory(g_sAppPath & "\PDA_WORK\Backup_PDA2PC")
        End If
    End Sub

    ''' <summary>
    ''' Sets the form icon from the main form and prepares the folders before the form is shown and
    ''' the device is connected.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = frmMain.Icon

        Call InitControls()

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        '-----------------------------------------
        lblDesc.Text = "PDA 사용등록 확인중..."
        lblDesc.Refresh()

        Cursor.Current = Cursors.WaitCursor
        ' An empty ID ends the import and closes the form before any file is touched.
        Dim strPDADeviceID As String = m_PDA.GetDeviceID(g_sAppPath)
        Cursor.Current = Cursors.Default

        If strPDADeviceID = "" Then
            MyMsg("PDA 장치ID를 알 수 없습니다.", "")
            lblDesc.Text = ""
            Me.Close()
            Exit Sub
        End If

        ' Only devices with a matching pda_key row in pda_regist may import; others close the
        ' form.
        If gDB.GetRowCount("pda_regist", "pda_key='" & gDB.CnvSQLData(strPDADeviceID) & "'") < 1 Then
            MyMsg("등록되지 않은 PDA입니다. 먼저 [메뉴: PDA > PDA사용등록] 후 사용하시기 바랍니다.", "")
            Me.Close()
            Exit Sub
        End If

        lblDesc.Text = ""
        lblDesc.Refresh()

        lblWait.Visible = True
        lblWait.Refresh()

        ListBox1.Items.Clear()
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        '-----------------------------------------

        If Not CmdCopyToPC() Then
            MyWarning("가져오기 실패! - CASE 10", "")
            lblWait.Visible = False
            Exit Sub
        End If
        ' ImportDB runs only after a successful copy, so it always works on a fresh device file.
        ' If it fails, CmdCopyToPDA is skipped and the device file keeps its flags.
        If Not ImportDB() Then
            MyWarning("가져오기 실패! - CASE 20", "")
            lblWait.Visible = False
            Exit Sub
        End If
        ' Sending the file back is the last step; if it fails, the flags are still set on the
        ' device even though the PC has the changes.
        If Not CmdCopyToPDA() Then
            MyWarning("가져오기 실패! - CASE 30", "")
            lblWait.Visible = False
            Exit Sub
        End If

        lblDesc.Text = ""

        lblWait.Visible = False
        ProgressBar1.Visible = False

        MyMsg("가져오기를 완료하였습니다.", "")

    End Sub

    Private Sub frmPdaExport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Init or connection failure closes the form, so the import button is reachable only with
        ' a connected device.
        m_PDA = New mjRAPI
        If Not m_PDA.Init Then
            Me.Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        lblDesc.Text = "PDA 연결중..."
        lblDesc.Refresh()
        If Not m_PDA.DeviceConnect() Then
            lblDesc.Text = "PDA 연결실패!"
            Me.Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.Default
        lblDesc.Text = ""

        lblPdaPath.Text = "PDA 작업경로: " & m_PDA.DevicePath
    End Sub

    Private Function CmdCopyToPC() As Boolean
        lblDesc.Text = "PDA 연결중..."
        lblDesc.Refresh()

        ' Each copy reconnects, since the device may have been disconnected since the form was
        ' shown.
        If Not m_PDA.DeviceConnect() Then
            lblDesc.Text = "PDA 연결실패!"
            Return False
        End If

        lblDesc.Text = "PDA DB파일을 PC로 복사중..."
        lblDesc.Refresh()

        Try
            '-------------------------------------------------------
            'dbMain.db파일을 복사
            '-------------------------------------------------------

            'sOldDeviceFile: 복사할 원본 파일
            Dim sOldDeviceFile As String = m_PDA.DevicePath & "\dbMain.db"
            ' The device must already hold dbMain.db in its working path; a missing file stops the
            ' import before anything local is overwritten.
            If Not m_PDA.xRAPI.DeviceFileExists(sOldDeviceFile) Then
                MessageBox.Show("PDA DB파일을 찾을 수 없습니다." & vbCrLf & vbCrLf & "경로: " & sOldDeviceFile)
                Return False
            End If

            'sNewLocalFile: 현재 PC에 받을 파일
            Cursor.Current = Cursors.WaitCursor

            ' Overwrites any leftover local dbMain.db, because ImportDB always opens this fixed
            ' path.
            m_PDA.xRAPI.CopyFileFromDevice(m_sLocalPath & "\dbMain.db", sOldDeviceFile, True)

            Cursor.Current = Cursors.Default

            '백업
            Dim strFile As String = "dbMain_" & Format(Now, "yyyy_MM_dd_HHmmss") & ".db"
            ' The backup name has one-second resolution, so two imports in the same second share a
            ' name and File.Copy overwrites the first.
            System.IO.File.Copy(m_sLocalPath & "\dbMain.db", m_sLocalPath & "\Backup_PDA2PC\" & strFile, True)

            Return True

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show("PDA DB파일 복사오류!(" & ex.Message & ")" & vbCrLf & "PDA프로그램이 종료되어 있는지 확인바랍니다.", "Copy file To PC")
            Return False
        End Try

    End Function

    Private Function CmdCopyToPDA() As Boolean
        lblDesc.Text = "PDA 연결중..."
        lblDesc.Refresh()
        If Not m_PDA.DeviceConnect() Then
            lblDesc.Text = "PDA 연결실패!"
            Return False
        End If

        Try
            lblDesc.Text = "완료된 DB파일을 PDA로 복사중..."
            lblDesc.Refresh()

            '-------------------------------------------------------
            'dbMain.db파일을 복사
            '-------------------------------------------------------

            'sNewLocalFile: 복사할 원본 파일
            Dim sNewLocalFile As String = m_sLocalPath & "\dbMain.db"

            'sOldDeviceFile: 현재 디바이스에 복사할 파일
            Dim sOldDeviceFile As String = m_PDA.DevicePath & "\dbMain.db"
            Cursor.Current = Cursors.WaitCursor

            ' The working copy goes back with its rowmodify flags cleared by ImportDB.
            m_PDA.xRAPI.CopyFileToDevice(sNewLocalFile, sOldDeviceFile, True)

            Cursor.Current = Cursors.Default

            'PC 작업파일은 삭제
            If System.IO.File.Exists(sNewLocalFile) Then System.IO.File.Delete(sNewLocalFile)

            ' The local working file has been deleted by now; the next import starts from a fresh
            ' device copy, and the timestamped backup is kept.
            Return True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show("작업완료된 DB파일을 PDA로 복사중 오류가 발생했습니다. (" & ex.Message & ")", "Copy file To PDA")
            Return False
        End Try

    End Function
End Class
