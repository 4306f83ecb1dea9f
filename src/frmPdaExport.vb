' Builds a SQLite database for the handheld device from the main database and copies it onto the
' device. The Shown handler creates and connects m_PDA. The export button then checks the device
' ID against pda_regist and has CreateDB copy an empty template into the PDA_WORK folder, fill it
' through ImportTables and CopyTableDB1toDB2, and trim and alter it. CmdCopyToPDA then backs up
' the device's existing dbMain.db locally and overwrites it. Each step returns False on failure,
' which stops the chain before the file reaches the device.
Imports mjPDA.ObjHelper

Public Class frmPdaExport

    ''' <summary>
    ''' Value written as the 'pdamain' row of dbversion in the generated file.
    ''' </summary>
    Private Const LAST_DB_VER As Integer = 1 '2=asset_history.modddate(text:date), 3=stocktaking_m 'pda_inout, pda_outtime' modify
    ''' <summary>
    ''' Created in the Shown handler; the form closes if Init or the first connection fails, so
    ''' export code can rely on it.
    ''' </summary>
    Private m_PDA As mjPDA.mjRAPI
    ''' <summary>
    ''' Set by InitControls during Load, which runs before Shown and any button click.
    ''' </summary>
    Private m_sLocalPath As String

    ''' <summary>
    ''' Rebuilds dbMain.db from srcFile and opens it with a SQLite connection string that includes a
    ''' password. It imports data, stamps the version, removes rows outside the user's scope, clears
    ''' images and adds rowmodify columns. Any failing statement returns False.
    ''' </summary>
    Private Function CreateDB(ByVal srcFile As String) As Boolean
        Dim retv As Boolean = False

        Dim sDestFile As String = (m_sLocalPath & "\dbMain.db")
        Dim DB2 As New mjDBLibSQLite.mjSQLite
        Dim DB2sb As New SQLite.SQLiteConnectionStringBuilder
        Dim sql As String

        Try
            lblDesc.Text = "DB생성중..."
            lblDesc.Refresh()
            Cursor.Current = Cursors.WaitCursor
            ' Overwriting means each export starts from the template, so nothing from a previous
            ' export survives.
            IO.File.Copy(srcFile, sDestFile, True)
            Cursor.Current = Cursors.Default
            DB2sb("Data Source") = sDestFile
            DB2sb("Version") = "3"
            DB2sb("Password") = "YOUR_DB_PASSWORD"
            ' Early returns still pass through Finally, which closes DB2.
            If DB2.DBOpen(DB2sb.ConnectionString) = False Then
                Return False
            End If

            If ImportTables(DB2) = False Then Return False

            sql = "insert into dbversion (dbid,ver) values ('pdamain'," & LAST_DB_VER & ")"
            If DB2.ExecuteNonQuery(sql) < 0 Then Return False

            ' When GetAuthUser returns False, the copied stocktaking_m rows with a non-empty
            ' deptcode and the copied assets rows are narrowed further by the GetItemCodeWhere
            ' clause built with True.
            If GetAuthUser("etcOtherDept", False) = False Then
                sql = "delete from stocktaking_m where deptcode<>'' AND deptcode" & GetItemCodeWhere(g_LoginUser.UserDeptCode, True)
                If DB2.ExecuteNonQuery(sql) < 0 Then Return False

                sql = "delete from assets where deptcode" & GetItemCodeWhere(g_LoginUser.UserDeptCode, True)
                If DB2.ExecuteNonQuery(sql) < 0 Then Return False
            End If

            sql = "update assets set img1=NULL"
            ' Produces "update assets set
            ' img1=NULL,img2=NULL,img3=NULL,img4=NULL,img5=NULL,img6=NULL".
            For i As Integer = 2 To 6
                sql = sql & ",img" & i & "=NULL"
            Next
            ' Unlike the other statements here, its result is not checked.
            DB2.ExecuteNonQuery(sql)

            'modify columns
            sql = "alter table stocktaking_t add column rowmodify INTEGER NOT NULL default 0"
            ' The columns are added after the rows are copied, so every exported row starts with
            ' rowmodify 0.
            If DB2.ExecuteNonQuery(sql) < 0 Then Return False
            sql = "alter table assets add column rowmodify INTEGER NOT NULL default 0"
            If DB2.ExecuteNonQuery(sql) < 0 Then Return False

            DB2.Vaccum()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        Finally
            DB2.DBClose(True)
        End Try

        Return retv
    End Function

    ''' <summary>
    ''' Copies the tables one by one into DB2 and stops at the first failure. It then writes back to
    ''' the main database (gDB) to mark the exported stocktaking_m rows as sent.
    ''' </summary>
    Private Function ImportTables(ByVal DB2 As mjDBLibSQLite.mjSQLite) As Boolean
        Dim sWHR As String
        Dim bOnlyLoginUserDept As Boolean = GetAuthUser("etcOtherDept", False)

        If CopyTableDB1toDB2(DB2, "dbversion") = False Then Return False
        If CopyTableDB1toDB2(DB2, "options") = False Then Return False
        If CopyTableDB1toDB2(DB2, "codetree") = False Then Return False
        If CopyTableDB1toDB2(DB2, "pda_regist") = False Then Return False
        If CopyTableDB1toDB2(DB2, "customer") = False Then Return False
        If CopyTableDB1toDB2(DB2, "local_user") = False Then Return False

        If CopyTableDB1toDB2(DB2, "assets") = False Then Return False
        If CopyTableDB1toDB2(DB2, "asset_history") = False Then Return False
        If CopyTableDB1toDB2(DB2, "asset_lend") = False Then Return False
        If CopyTableDB1toDB2(DB2, "asset_memo") = False Then Return False
        If CopyTableDB1toDB2(DB2, "asset_repair") = False Then Return False

        ' When GetAuthUser returns False, only stocktaking_m rows with an empty deptcode or a
        ' deptcode matched by GetItemCodeWhere are copied. Otherwise sWHR stays empty and every
        ' row is copied.
        If bOnlyLoginUserDept = False Then
            sWHR = "deptcode='' OR deptcode" & GetItemCodeWhere(g_LoginUser.UserDeptCode, False)
        Else
            sWHR = ""
        End If

        If CopyTableDB1toDB2(DB2, "stocktaking_m", sWHR) = False Then Return False

        'stocktaking_m업데이트 후, stocktaking_t업데이트 되어야 함... 순서주의
        If CopyTableDB1toDB2(DB2, "stocktaking_t") = False Then Return False

        Dim sqlm As String = String.Empty

        '조사내보내기시 조사상태를 변경한다.
        sqlm = "UPDATE stocktaking_m SET pda_inout = 1, pda_outtime = '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        ' Reuses the copy filter, so the rows marked are the ones just exported. With an empty
        ' sWHR every row is marked.
        If sWHR <> "" Then sqlm = sqlm & " WHERE " & sWHR
        ' The log call runs before the update, and a return of 1 aborts the export.
        If stocktakingLog(-2, -2, "수정") = 1 Then
            Return False
        Else
            ' Zero affected rows also counts as failure, so the export stops when no stocktaking_m
            ' row matches.
            If gDB.ExecuteNonQuery(sqlm) <= 0 Then
                MyMsg("수정된 내용이 없거나, 자료저장을 실패하였습니다.", "")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reads rows from gDB with a query and runs the same query on DB2 to get the target table's
    ''' shape. It marks the copied rows as new so that the adapter inserts them.
    ''' </summary>
    Private Function CopyTableDB1toDB2(ByVal DB2 As mjDBLibSQLite.mjSQLite, ByVal sTbl As String, Optional ByVal sWHR As String = "") As Boolean
        Dim sql As String
        Dim dt As DataTable
        Dim da2 As SQLite.SQLiteDataAdapter
        Dim dt2 As DataTable
        Dim cmdb2 As SQLite.SQLiteCommandBuilder

        ' The explicit list leaves out the img and rowmodify columns, so the generated insert
        ' writes only these columns.
        If sTbl = "assets" Then
            sql = "select code, assetname, modelname, serialno, spec, bcode, usestat, buydate, buyamount, enddate, itemcode, zonecode, deptcode, offrcode, usercode, custcode, bigo, hidden, ufield1, ufield2, ufield3, ufield4, reg_ucode, frstdttm, dep_skip, dep_code, dep_years, dep_last, dep_rate, dep_amt, ufield5, ufield6, ufield7, ufield8"
            sql = sql & " from " & sTbl
        Else
            sql = "select * from " & sTbl
        End If
        If sWHR <> "" Then
            sql = sql & " where " & sWHR
        End If

        dt = gDB.GetDataTable(sql)

        ' The command builder derives its INSERT from this adapter's select, so target columns
        ' follow the same list or filter as the source query.
        da2 = DB2.CreateDataAdapter(sql)
        dt2 = New DataTable

        cmdb2 = New SQLite.SQLiteCommandBuilder(da2)
        da2.InsertCommand = cmdb2.GetInsertCommand
        da2.Fill(dt2)

        For i As Integer = 0 To dt.Rows.Count - 1
            dt2.ImportRow(dt.Rows(i))
            ' ImportRow keeps the source row state, so SetAdded is what makes Update insert it.
            ' dt2.Rows(i) is the row just imported as long as Fill left dt2 empty.
            dt2.Rows(i).SetAdded()
        Next

        Dim bOK As Boolean = True
        Try
            ' Exceptions are shown and turned into False. The tables, builder and adapter are
            ' disposed either way.
            da2.Update(dt2)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CopyTableDB1toDB2-" & sTbl)
            bOK = False
        End Try

        dt.Dispose()
        dt2.Dispose()
        cmdb2.Dispose()
        da2.Dispose()
        Return bOK
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The backup subfolder must exist before CmdCopyToPDA writes a device backup into it.
    ''' </summary>
    Private Sub InitControls()
        '경로 생성
        m_sLocalPath = g_sAppPath & "\PDA_WORK" '전송파일들이 저장될 폴더

        If IO.Directory.Exists(g_sAppPath & "\PDA_WORK") = False Then
            IO.Directory.CreateDirectory(g_sAppPath & "\PDA_WORK")
        End If
        If IO.Directory.Exists(g_sAppPath & "\PDA_WORK\Backup_PC2PDA") = False Then
            IO.Directory.CreateDirectory(g_sAppPath & "\PDA_WORK\Backup_PC2PDA")
        End If
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = frmMain.Icon
        InitControls()

    End Sub

    ''' <summary>
    ''' Reconnects because the Finally block below disconnects after each transfer, and the export
    ''' may run more than once.
    ''' </summary>
    Private Function CmdCopyToPDA() As Boolean
        lblDesc.Text = "PDA 연결중..."
        lblDesc.Refresh()

        If m_PDA.DeviceConnect() = False Then
            lblDesc.Text = "PDA 연결실패!"
            Return False
        End If

        Try
            'backup db
            If m_PDA.xRAPI.DeviceFileExists(m_PDA.DevicePath & "\dbMain.db") = True Then
                lblDesc.Text = "PDA DB 백업중..."
                lblDesc.Refresh()
                Cursor.Current = Cursors.WaitCursor
                ' The timestamp in the name keeps earlier backups, with a resolution of one
                ' second.
                m_PDA.xRAPI.CopyFileFromDevice(m_sLocalPath & "\Backup_PC2PDA\dbMain_" & Format(Now, "yyyy_MM_dd_HHmmss") & ".db", m_PDA.DevicePath & "\dbMain.db", True)
                Cursor.Current = Cursors.Default
            End If

            lblDesc.Text = "DB파일을 PDA로 복사중..."
            lblDesc.Refresh()
            Cursor.Current = Cursors.WaitCursor
            m_PDA.xRAPI.CopyFileToDevice(m_sLocalPath & "\dbMain.db", m_PDA.DevicePath & "\dbMain.db", True)
            Cursor.Current = Cursors.Default

            MessageBox.Show("데이터 전송이 완료되었습니다.", "전송완료")
            Return True
        Catch ex As Exception
            MessageBox.Show("PDA로 파일복사중 오류가 발생했습니다.(" & ex.Message & ")" & vbNewLine & "PDA프로그램이 종료되어 있는지 확인바랍니다.", "Copy file To PDA")
            Return False
        Finally
            ' Disconnecting here means the next export must connect again.
            If m_PDA.xRAPI.Connected Then
                m_PDA.xRAPI.Disconnect()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs the whole export only for a device whose ID is found in pda_regist, building the file
    ''' from the template in the DBS folder and then sending it.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        lblDesc.Text = "PDA 사용등록 확인중..."
        lblDesc.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Dim sDeviceID As String = m_PDA.GetDeviceID(g_sAppPath)
        Cursor.Current = Cursors.Default
        If sDeviceID = "" Then
            MyMsg("PDA 장치ID를 알 수 없습니다.", "")
            lblDesc.Text = ""
            Me.Close()
            Exit Sub
        End If
        ' CnvSQLData is applied to the ID before it goes into the filter text.
        If gDB.GetRowCount("pda_regist", "pda_key='" & gDB.CnvSQLData(sDeviceID) & "'") < 1 Then
            MyMsg("등록되지 않은 PDA입니다. 먼저 [메뉴: PDA > PDA사용등록] 후 사용하시기 바랍니다.", "")
            Me.Close()
            Exit Sub
        End If
        lblDesc.Text = ""
        lblDesc.Refresh()
        lblWait.Visible = True
        lblWait.Refresh()
        ' On failure the form stays open, so the user can try again.
        If CreateDB(g_sAppPath & "\DBS\dbMain_pdaEmpty.db") = False Then
            MessageBox.Show("CreateDB 오류!")
            lblWait.Visible = False
            Exit Sub
        End If

        If CmdCopyToPDA() = False Then
            MyWarning("내보내기 실패!", "")
        End If

        lblDesc.Text = ""
        lblWait.Visible = False
    End Sub

    ''' <summary>
    ''' Creates and connects the device object when the form first appears and shows the device's
    ''' working path. Any failure closes the form.
    ''' </summary>
    Private Sub frmPdaExport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        m_PDA = New mjPDA.mjRAPI
        If m_PDA.Init() = False Then
            Me.Close()
            Exit Sub
        End If

        lblDesc.Text = "PDA 연결중..."
        lblDesc.Refresh()
        Cursor.Current = Cursors.WaitCursor
        If m_PDA.DeviceConnect() = False Then
            lblDesc.Text = "PDA 연결실패!"
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.Default
        lblDesc.Text = ""
        lblPdaPath.Text = "PDA 작업경로: " & m_PDA.DevicePath
    End Sub
End Class
