' Keeps the server-side options and the user-set asset field captions in memory, and builds the
' SQL for name lookups, duplicate checks and audit logs. LoadOptionsDB must run first: it refills
' the shared gSvrCfg cache from the options table, then calls LoadUserRenFields and
' LoadUserAddFields, which read that cache through GetOptionValue into g_RenFids and g_AddFids.
' SetOptionValue writes to the table and the cache together, so later reads stay in step. The
' other helpers pass values through gDB.CnvSQLData, run the SQL on the shared gDB connection, and
' report results through message boxes and return codes.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports mjLib
Imports mjLib.modCommon

Module modMain_SQL
    ''' <summary>
    ''' Sets the three renameable column captions. Each label comes from option assets_renfidN and
    ''' falls back to the built-in caption, while the database column name stays fixed. For i = 0
    ''' the key is "assets_renfid1" and fieldName is "modelname"; &amp; i + 1 gives the right key
    ''' because + binds tighter than &amp;.
    ''' </summary>
    Public Function LoadUserRenFields() As Boolean
        ' Each row pairs a column name with its default caption. The loop runs to REN_FIELDS_COUNT
        ' - 1, so the row count must be at least REN_FIELDS_COUNT or indexing fails.
        Dim wInfo(,) As String = {{"modelname", "모델명"}, {"serialno", "시리얼"}, {"spec", "규격"}}
        For i As Integer = 0 To REN_FIELDS_COUNT - 1
            g_RenFids(i).itemName = GetOptionValue("assets_renfid" & i + 1, wInfo(i, 1))
            g_RenFids(i).fieldName = wInfo(i, 0)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads each extra field's setting from option assets_ufieldN in the form
    ''' "shown;caption;card". A flag counts as on only when it parses to 1. For example "1;Color;0"
    ''' gives isShown True, itemName "Color" and isCard False, while "0;Color" leaves isCard as it
    ''' was.
    ''' </summary>
    Public Function LoadUserAddFields() As Boolean
        Dim wItem, wV() As String
        For i As Integer = 0 To ADD_FIELDS_COUNT - 1
            wItem = GetOptionValue("assets_ufield" & i + 1)
            ' GetOptionValue returns "" for a missing option, so the field is hidden and gets a
            ' numbered default caption.
            If wItem = "" Then
                g_AddFids(i).isShown = False
                g_AddFids(i).itemName = "추가항목" & i + 1
                g_AddFids(i).isCard = False
            Else
                wV = wItem.Split(";")
                ' A value without a semicolon changes nothing, so the entry keeps whatever it held
                ' before the call.
                If wV.Length >= 2 Then
                    ' A non-numeric flag makes Convert.ToInt16 throw. When this runs from
                    ' LoadOptionsDB, that exception is caught and shown there.
                    If Convert.ToInt16(wV(0)) = 1 Then
                        g_AddFids(i).isShown = True
                    Else
                        g_AddFids(i).isShown = False
                    End If
                    g_AddFids(i).itemName = wV(1)
                End If
                ' The card flag is optional; when it is missing, isCard keeps its previous value.
                If wV.Length >= 3 Then
                    If Convert.ToInt16(wV(2)) = 1 Then
                        g_AddFids(i).isCard = True
                    Else
                        g_AddFids(i).isCard = False
                    End If
                End If
            End If
        Next

        Return True
    End Function


    ''' <summary>
    ''' Replaces the whole option cache with the rows of the options table, then derives the field
    ''' captions from it. Returns False when the query cannot start or any step throws, for instance
    ''' on a repeated optname, since Hashtable.Add rejects duplicate keys.
    ''' </summary>
    Public Function LoadOptionsDB() As Boolean
        Dim dr As Data.Common.DbDataReader = Nothing
        Dim sSQL As String

        ' Clearing first means options deleted from the table do not survive a reload.
        gSvrCfg.Clear()
        sSQL = "SELECT optname,optvalue FROM options"

        Try
            If Not gDB.ExecuteReader(sSQL, dr) Then Return False
            Do While dr.Read
                gSvrCfg.Add(dr.Item(0), dr.Item(1))
            Loop
            dr.Close()
            ' The caption loaders must come after the read loop because they read only the cache
            ' it fills.
            LoadUserRenFields()
            LoadUserAddFields()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LoadOptionsDB Error!")
            Return False
        Finally
            ' Covers the exception path, where the reader may still be open.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Hashtable.Item returns Nothing for a missing key, and that is what selects defaultVal.
    ''' Stored values come back through ToString.
    ''' </summary>
    Public Function GetOptionValue(ByVal strKey As String, Optional ByVal defaultVal As String = "") As String
        Dim tempVal As Object

        tempVal = gSvrCfg.Item(strKey)
        If tempVal Is Nothing Then
            GetOptionValue = defaultVal
        Else
            GetOptionValue = tempVal.ToString
        End If

    End Function

    ''' <summary>
    ''' Writes an option to both the options table and the cache. A new key is inserted; an existing
    ''' key is updated only when its text differs; an unchanged value issues no SQL. Returns False
    ''' only when an exception is raised, after showing it.
    ''' </summary>
    Public Function SetOptionValue(ByVal strKey As String, ByVal sValue As String) As Boolean
        Dim tempVal As Object
        Dim sSQL As String

        Try
            tempVal = gSvrCfg.Item(strKey)
            ' Whether the key is in the cache decides between INSERT and UPDATE. The cache must
            ' therefore have been loaded by LoadOptionsDB, or an existing row would be inserted
            ' again.
            If tempVal Is Nothing Then
                sSQL = "INSERT INTO options (optname, optvalue) VALUES ('" & gDB.CnvSQLData(strKey) & "','" & gDB.CnvSQLData(sValue) & "')"
                gDB.ExecuteNonQuery(sSQL)
                gSvrCfg.Add(strKey, sValue)
            Else
                If tempVal.ToString <> sValue Then
                    sSQL = "UPDATE options SET optvalue = '" & gDB.CnvSQLData(sValue) & "' WHERE optname = '" & gDB.CnvSQLData(strKey) & "'"
                    gDB.ExecuteNonQuery(sSQL)
                    gSvrCfg.Item(strKey) = sValue
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SetOptionValue Error!")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends one change record for an asset, stamped with the logged-in user's code. assetCode
    ''' goes into the SQL unquoted as a number, while the text values are quoted after CnvSQLData.
    ''' </summary>
    Public Sub AssetHistorySave(ByVal assetCode As Integer, ByVal histType As String, _
                            ByVal oldValue As String, ByVal newValue As String)

        Dim sSQL As String

        sSQL = "INSERT INTO asset_history"
        sSQL &= " (asetcode, histtype, valold, valnew, reg_ucode) VALUES ("
        sSQL &= assetCode
        sSQL &= ",'" & gDB.CnvSQLData(histType) & "'"
        sSQL &= ",'" & gDB.CnvSQLData(oldValue) & "'"
        sSQL &= ",'" & gDB.CnvSQLData(newValue) & "'"
        sSQL &= ",'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "'"
        sSQL &= ")"
        gDB.ExecuteNonQuery(sSQL)


    End Sub


    ''' <summary>
    ''' Returns True when any row of tblName matches chkdata, and by default tells the user the data
    ''' is used in TblTitle and cannot be deleted. isStringType decides quoting: ("assets",
    ''' "zonecode", "Z01", True) yields zonecode = 'Z01', while False yields zonecode = Z01. With
    ''' isLikeOP the value is always quoted and may hold wildcards. sAddWhere is joined with AND as
    ''' raw SQL.
    ''' </summary>
    Public Function ExistForeignData(ByVal tblName As String, ByVal fieldName As String, _
                            ByVal chkdata As String, ByVal isStringType As Boolean, _
                            Optional ByVal TblTitle As String = "", Optional ByVal showMsg As Boolean = True, _
                            Optional ByVal sAddWhere As String = "", Optional ByVal isLikeOP As Boolean = False) As Boolean
        Dim sValause As String
        ExistForeignData = False
        If (isStringType) Then
            sValause = "'"
        Else
            sValause = ""
        End If
        Dim sWhere As String

        If isLikeOP = False Then
            sWhere = fieldName & " = " & sValause & gDB.CnvSQLData(chkdata) & sValause
        Else
            sWhere = fieldName & " LIKE '" & gDB.CnvSQLData(chkdata) & "'"
        End If
        If sAddWhere = "" Then
        Else
            sWhere = sWhere & " AND " & sAddWhere
        End If

        If gDB.GetRowCount(tblName, sWhere) > 0 Then
            ExistForeignData = True
            If showMsg Then
                Call modCommon.MyMsg("해당 데이터가 「" & TblTitle & "」에서 사용중이기 때문에 삭제할 수 없습니다.", "")
            End If
        End If

    End Function

    ''' <summary>
    ''' Each GetName_ function returns the single value ExecuteScalar gives for a code match. Option
    ''' Strict Off lets that value be converted to String.
    ''' </summary>
    Public Function GetName_User(ByVal code As String) As String
        Dim sSQL As String

        sSQL = "SELECT username FROM local_user WHERE code = '" & gDB.CnvSQLData(code) & "'"
        GetName_User = gDB.ExecuteScalar(sSQL)

    End Function

    Public Function GetName_Cust(ByVal code As String) As String
        Dim sSQL As String

        sSQL = "SELECT compname FROM customer WHERE code = '" & gDB.CnvSQLData(code) & "'"
        GetName_Cust = gDB.ExecuteScalar(sSQL)
    End Function

    Public Function GetName_BaseCode(ByVal code As String) As String
        Dim sSQL As String

        sSQL = "SELECT cdname FROM codetree WHERE code = '" & gDB.CnvSQLData(code) & "'"
        GetName_BaseCode = gDB.ExecuteScalar(sSQL)

    End Function

    ''' <summary>
    ''' TextBox version. An unedited box passes without a database check. When the text is already
    ''' registered, the user may be asked whether to register it anyway. The result is True only for
    ''' a unique value or a Yes answer; otherwise reVal keeps its default of False.
    ''' </summary>
    Public Function ModValidateUniq(ByVal txt As TextBox, ByVal sTitle As String, _
                ByVal bIfUniQYesNoMsg As Boolean, ByVal sTblName As String, _
                ByVal sFieldName As String, ByVal sWhr As String) As Boolean
        Dim reVal As Boolean

        If txt.Modified = False Then
            reVal = True
        Else
            If gDB.IsUniq(sTblName, sFieldName, txt.Text, sWhr) Then
                reVal = True
            Else
                If bIfUniQYesNoMsg Then
                    If MessageBox.Show("『" & txt.Text & "』는 이미 등록된 " & sTitle & "입니다." & vbCrLf & vbCrLf _
                    & "그래도, 등록하시겠습니까?", "동일 " & sTitle & " 발견", MessageBoxButtons.YesNo _
                    , MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        reVal = True
                    End If
                Else
                    MessageBox.Show("『" & txt.Text & "』는 이미 등록된 " & sTitle & "입니다.", "동일 " & sTitle & " 발견")
                End If
            End If
        End If
        ModValidateUniq = reVal
    End Function

    ''' <summary>
    ''' String version. Returns 1 when the value is unique or the user answers Yes. Returns 2 on No,
    ''' which the prompt describes as blanking that entry and moving on. Returns 0 on Cancel, or
    ''' when only the notice is shown, because reVal starts at 0.
    ''' </summary>
    Public Function ModValidateUniq(ByVal txt As String, ByVal sTitle As String, _
                ByVal bIfUniQYesNoMsg As Boolean, ByVal sTblName As String, _
                ByVal sFieldName As String, ByVal sWhr As String) As Integer
        Dim reVal As Integer
        Dim rDiaRes As Windows.Forms.DialogResult

        If gDB.IsUniq(sTblName, sFieldName, txt, sWhr) Then
            reVal = 1
        Else
            If bIfUniQYesNoMsg Then
                rDiaRes = MessageBox.Show("『" & txt & "』는 이미 등록된 " & sTitle & "입니다." & vbCrLf & vbCrLf _
                        & "그래도, 등록하시겠습니까?" & vbCrLf & vbCrLf & _
                        "[예:중복 등록 / 아니오: 해당 건 공백 처리 후 넘어가기 / 취소: 업로드 취소]", "동일 " & sTitle & " 발견", MessageBoxButtons.YesNoCancel _
                        , MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If rDiaRes = Windows.Forms.DialogResult.Yes Then
                    reVal = 1
                ElseIf rDiaRes = Windows.Forms.DialogResult.No Then
                    reVal = 2
                End If
            Else
                MessageBox.Show("『" & txt & "』는 이미 등록된 " & sTitle & "입니다.", "동일 " & sTitle & " 발견")
            End If
        End If
        ModValidateUniq = reVal
    End Function

    ''' <summary>
    ''' Copies asset rows into assets_log, stamped with the current user and time, so it must run
    ''' while the rows still exist in assets. code is either "-1", which writes one marker row for a
    ''' data reset, or a parenthesised list placed straight after IN, such as "(3,5)". Returns 1
    ''' after showing the delete-failure message when no row was written, otherwise 0.
    ''' </summary>
    Public Function AssetsDeleteLog(ByVal code As String)
        Dim sSQL As String

        If code = "-1" Then
            sSQL = "INSERT INTO assets_log (assetname, del_ucode, del_uname, del_datetime)"
            sSQL = sSQL & " VALUES ('데이터초기화', '" & gDB.CnvSQLData(g_LoginUser.UserCode) & "', '" & gDB.CnvSQLData(g_LoginUser.UserName) & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        Else
            sSQL = "INSERT INTO assets_log (assets_code, assetname, modelname, serialno, spec, bcode, usestat, buydate, buyamount, enddate, itemcode, zonecode, deptcode, offrcode, usercode, custcode, "
            sSQL = sSQL & " bigo, hidden, ufield1, ufield2, ufield3, ufield4, reg_ucode, frstdttm, dep_skip, dep_code, dep_years, dep_last, dep_rate, dep_amt, ufield5, ufield6, ufield7, ufield8, del_ucode, del_uname, del_datetime) "
            sSQL = sSQL & " SELECT code AS assets_code, assetname, modelname, serialno, spec, bcode, usestat, buydate, buyamount, enddate, itemcode, zonecode, deptcode, offrcode, usercode, custcode,"
            sSQL = sSQL & " bigo, hidden, ufield1, ufield2, ufield3, ufield4, reg_ucode, frstdttm, dep_skip, dep_code, dep_years, dep_last, dep_rate, dep_amt, ufield5, ufield6, ufield7, ufield8,"
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "' AS del_ucode, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserName) & "' AS del_uname, "
            sSQL = sSQL & "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "' AS del_datetime "
            sSQL = sSQL & " FROM assets"
            sSQL = sSQL & " WHERE code IN " & code
        End If
        If gDB.ExecuteNonQuery(sSQL) <= 0 Then
            modCommon.MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Return 1
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Writes stocktaking audit rows, with the branch chosen by the code pair, tested in order.
    ''' (-1,-1), (-2,-2) and (-3,-3) write single marker rows for a data reset, a PDA export and a
    ''' PDA import. (n,-1) copies header n, and (n,-4) copies header n tagged as an all-match
    ''' action. Any other pair with n not -1 copies the detail row for that asset joined to its
    ''' header; for example (7,12) logs asset 12 of stocktaking 7. The -4 test must stay before that
    ''' last branch, which would otherwise catch it.
    ''' </summary>
    Public Function stocktakingLog(ByVal code As Integer, ByVal asetcode As Integer, ByVal logstyle As String)
        Dim sSQL As String

        If code = -1 And asetcode = -1 Then
            sSQL = "INSERT INTO stocktaking_log (bigo, log_style, log_ucode, log_uname, log_datetime)"
            sSQL = sSQL & " VALUES ('데이터초기화', '" & gDB.CnvSQLData(logstyle) & "', '" & gDB.CnvSQLData(g_LoginUser.UserCode) & "', '" & gDB.CnvSQLData(g_LoginUser.UserName) & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        ElseIf code = -2 And asetcode = -2 Then
            sSQL = "INSERT INTO stocktaking_log (bigo, log_style, log_ucode, log_uname, log_datetime)"
            sSQL = sSQL & " VALUES ('PDA내보내기', '" & gDB.CnvSQLData(logstyle) & "', '" & gDB.CnvSQLData(g_LoginUser.UserCode) & "', '" & gDB.CnvSQLData(g_LoginUser.UserName) & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        ElseIf code = -3 And asetcode = -3 Then
            sSQL = "INSERT INTO stocktaking_log (bigo, log_style, log_ucode, log_uname, log_datetime)"
            sSQL = sSQL & " VALUES ('PDA가져오기', '" & gDB.CnvSQLData(logstyle) & "', '" & gDB.CnvSQLData(g_LoginUser.UserCode) & "', '" & gDB.CnvSQLData(g_LoginUser.UserName) & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        ElseIf code <> -1 And asetcode = -1 Then
            sSQL = "INSERT INTO stocktaking_log (stock_code, asetcode, regdate, resultm, itemcode, zonecode, deptcode, offrcode, bigo, reg_ucode, frstdttm, pda_inout, pda_outtime, pda_intime, resultd, detail_bigo, log_style, log_ucode, log_uname, log_datetime)"
            ' Header-only rows use -1 for asetcode and resultd to mark that no detail row is
            ' involved.
            sSQL = sSQL & " SELECT m.code AS stock_code, -1 AS asetcode, m.regdate, m.resultm, m.itemcode, m.zonecode, m.deptcode, m.offrcode, m.bigo, m.reg_ucode, m.frstdttm, m.pda_inout, m.pda_outtime, m.pda_intime, -1 AS resultd, 'stocktaking_m 수정/삭제' AS detail_bigo, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(logstyle) & "' AS log_style, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "' AS log_ucode, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserName) & "' AS log_uname, "
            sSQL = sSQL & "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "' AS log_datetime "
            sSQL = sSQL & " FROM stocktaking_m AS m"
            sSQL = sSQL & " WHERE m.code = " & code
        ElseIf code <> -1 And asetcode = -4 Then
            sSQL = "INSERT INTO stocktaking_log (stock_code, asetcode, regdate, resultm, itemcode, zonecode, deptcode, offrcode, bigo, reg_ucode, frstdttm, pda_inout, pda_outtime, pda_intime, resultd, detail_bigo, log_style, log_ucode, log_uname, log_datetime)"
            sSQL = sSQL & " SELECT m.code AS stock_code, -1 AS asetcode, m.regdate, m.resultm, m.itemcode, m.zonecode, m.deptcode, m.offrcode, m.bigo, m.reg_ucode, m.frstdttm, m.pda_inout, m.pda_outtime, m.pda_intime, -1 AS resultd, '전체 일치 처리' AS detail_bigo, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(logstyle) & "' AS log_style, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "' AS log_ucode, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserName) & "' AS log_uname, "
            sSQL = sSQL & "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "' AS log_datetime "
            sSQL = sSQL & " FROM stocktaking_m AS m"
            sSQL = sSQL & " WHERE m.code = " & code
        ElseIf code <> -1 And asetcode <> -1 Then
            sSQL = "INSERT INTO stocktaking_log (stock_code, asetcode, regdate, resultm, itemcode, zonecode, deptcode, offrcode, bigo, reg_ucode, frstdttm, pda_inout, pda_outtime, pda_intime, resultd, detail_bigo, log_style, log_ucode, log_uname, log_datetime)"
            sSQL = sSQL & " SELECT m.code AS stock_code, d.asetcode, m.regdate, m.resultm, m.itemcode, m.zonecode, m.deptcode, m.offrcode, m.bigo, m.reg_ucode, m.frstdttm, m.pda_inout, m.pda_outtime, m.pda_intime, d.resultd, d.bigo AS detail_bigo, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(logstyle) & "' AS log_style, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserCode) & "' AS log_ucode, "
            sSQL = sSQL & "'" & gDB.CnvSQLData(g_LoginUser.UserName) & "' AS log_uname, "
            sSQL = sSQL & "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "' AS log_datetime "
            sSQL = sSQL & " FROM stocktaking_m AS m"
            sSQL = sSQL & " INNER JOIN stocktaking_t AS d ON m.code = d.mcode"
            sSQL = sSQL & " WHERE m.code = " & code & " AND d.asetcode = " & asetcode
        End If
        ' Same rule as AssetsDeleteLog: 1 with the failure message when nothing was inserted, else
        ' 0.
        If gDB.ExecuteNonQuery(sSQL) <= 0 Then
            modCommon.MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Return 1
        Else
            Return 0
        End If
    End Function

End Module
