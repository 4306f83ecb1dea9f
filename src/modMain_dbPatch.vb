' Keeps the main database schema in step with this program by comparing the highest 'main' version
' row in dbversion against THISFILE_VER. A newer database stops startup, and an older one is
' upgraded only after the user confirms. Before patching, the code inserts a 'main_1' row holding
' this machine's name, which other clients see and back off from. Patching then applies every step
' above the current version in ascending order. The final rename of that row to 'main' is what
' records the new version, so it must come last.
Imports mjDBLibBase
Module modMain_dbPatch

#Region "------------------------ Public Function... ------------------------"

	''' <summary>
	''' Returns True when the database is already at THISFILE_VER or the upgrade finishes. Returns
	''' False when the database is newer, the user declines, another machine holds the 'main_1' row,
	''' that row cannot be inserted, or a patch step fails.
	''' </summary>
	Public Function ChkDBpatch() As Boolean
		' Must equal the highest step run by Patching, so raising it means adding a Patch_vN
		' function and its If block there.
		Const THISFILE_VER As Integer = 6

		Dim bRtn As Boolean = False

		Dim sSQL As String

		sSQL = "SELECT MAX(ver) FROM dbversion WHERE dbid='main'"
		' MAX(ver) over the 'main' rows is the installed version. For example, 4 is below 6, so
		' execution falls through to the upgrade prompt and Patching later runs v5 and v6.
		Dim nVer As Integer = CInt(gDB.ExecuteScalar(sSQL))
		If nVer = THISFILE_VER Then
			Return True
		ElseIf nVer > THISFILE_VER Then
			' The database is ahead of this program, so the warning shows both version numbers and
			' the schema is left untouched.
			MyWarning("접속중인 데이터베이스의 버전이 높아 현재버전과 호환되지 않습니다." + ControlChars.CrLf + ControlChars.CrLf + _
					  "상위버전의 프로그램을 재설치하시기 바랍니다." + ControlChars.CrLf + ControlChars.CrLf + _
					  "▶설치 된 DB버전:" & nVer & ControlChars.CrLf & _
					  "▶사용가능 DB버전:" & THISFILE_VER & ControlChars.CrLf & ControlChars.CrLf & _
					  "문의전화: 000-0000-0000 Contoso 고객지원실", "자산관리Pro C/S v" & GetThisVersion())
			bRtn = False
			Return False
		ElseIf MyYesNo("▣▣▣ DB구조 업데이트 ▣▣▣" + ControlChars.CrLf + ControlChars.CrLf + _
					 "설치된 DB보다 높은 버전의 프로그램을 실행하였습니다." + ControlChars.CrLf + ControlChars.CrLf + _
					 "DB를 업데이트하거나, 호환되는 하위버전 프로그램을 재설치하셔야 합니다." + ControlChars.CrLf + ControlChars.CrLf + _
					 "▶설치 된 DB버전:" & nVer & ControlChars.CrLf & _
					 "▶업데이트 DB버전:" & THISFILE_VER & ControlChars.CrLf & ControlChars.CrLf & _
					 "지금 DB를 업데이트하시겠습니까?", "자산관리Pro C/S v" & GetThisVersion(), False) = DialogResult.No Then
			' Answering No leaves the database at its old version and makes the caller treat the
			' check as failed.
			bRtn = False
			Return bRtn
		End If

		'▼▼▼ DB 업데이트 준비 ▼▼▼
		sSQL = "SELECT rgster FROM dbversion WHERE dbid='main_1'"
		' A non-empty rgster on the 'main_1' row means another machine has already claimed the
		' upgrade, and the message names it. An empty result means no claim exists.
		Dim sRegster As String = gDB.ExecuteScalar(sSQL)
		If sRegster <> "" Then
			MyMsg("[" & sRegster & "]컴퓨터에서 DB 업데이트를 진행중입니다. 잠시후 다시 시작바랍니다.", "")
			bRtn = False : Return bRtn
		End If

		Dim sName As String = ""
		Try
			' The machine name is stored as the registrant so other clients can show who is
			' upgrading. If reading it throws, the placeholder "(UnKnown)" is stored instead.
			sName = System.Environment.MachineName
		Catch ex As Exception
			MessageBox.Show(ex.Message, "MachineName Error!")
			sName = "(UnKnown)"
		End Try
		' This row claims the upgrade with the target version. Any return between here and the
		' final UPDATE leaves the row under 'main_1', and the check above then reports it to every
		' later start.
		sSQL = "INSERT INTO dbversion (dbid,ver,rgster) VALUES ('main_1'," & THISFILE_VER & ",'" & sName & "')"
		' A row count of zero or less from the insert is treated as a failed claim.
		If gDB.ExecuteNonQuery(sSQL) <= 0 Then
			MyWarning("DB업데이트 준비중 오류가 발생했습니다.", "")
			bRtn = False : Return bRtn
		End If
		'▲▲▲ DB 업데이트 준비 ▲▲▲

		'패치버전 순서대로 패치진행
		If Not Patching(nVer) Then
			bRtn = False : Return bRtn
		End If

		'▼▼▼ DB 업데이트 완료 작업 ▼▼▼
		sSQL = "UPDATE dbversion SET dbid = 'main' WHERE dbid = 'main_1' AND ver = " & THISFILE_VER
		' Once renamed to 'main', this row makes MAX(ver) return THISFILE_VER, so later starts
		' return True at the first comparison.
		gDB.ExecuteNonQuery(sSQL)
		'▲▲▲ DB 업데이트 완료 작업 ▲▲▲

		bRtn = True
		Return bRtn
	End Function

	''' <summary>
	''' Each block runs when nCurVer is below its number, so steps stack in order. For example,
	''' nCurVer 3 runs v4, v5 and v6. The first failing step stops the chain, and the steps before
	''' it stay applied.
	''' </summary>
	Private Function Patching(ByVal nCurVer As Integer) As Boolean
		'패치버전 순서대로 패치진행
		Dim bRtn As Boolean = False


		'###Version2
		If nCurVer < 2 Then
			If Not Patch_v2() Then
				bRtn = False : Return bRtn
			End If
		End If

		'###Version3
		If nCurVer < 3 Then
			If Not Patch_v3() Then
				bRtn = False : Return bRtn
			End If
		End If

		'###Version4
		If nCurVer < 4 Then
			If Not Patch_v4() Then
				bRtn = False : Return bRtn
			End If
		End If

		'###Version5
		If nCurVer < 5 Then
			If Not Patch_v5() Then
				bRtn = False : Return bRtn
			End If
		End If

		'###Version6
		If nCurVer < 6 Then
			If Not Patch_v6() Then
				bRtn = False : Return bRtn
			End If
		End If

		' Reached only when every step the current version needed has reported success.
		bRtn = True
		Return bRtn
	End Function


	''' <summary>
	''' Adds the text columns ufield5 to ufield8 to assets, each with length 100 and default ''. The
	''' first AddColumn failure returns False, and earlier columns remain.
	''' </summary>
	Private Function Patch_v2() As Boolean
		If Not gDB.AddColumn("assets", "ufield5", mjDBBase.enmFieldType.FT_Text, _
							 100, "''", "DEF_UPDATE") Then
			Return False
		End If
		If Not gDB.AddColumn("assets", "ufield6", mjDBBase.enmFieldType.FT_Text, _
							 100, "''", "DEF_UPDATE") Then
			Return False
		End If
		If Not gDB.AddColumn("assets", "ufield7", mjDBBase.enmFieldType.FT_Text, _
							 100, "''", "DEF_UPDATE") Then
			Return False
		End If
		If Not gDB.AddColumn("assets", "ufield8", mjDBBase.enmFieldType.FT_Text, _
							 100, "''", "DEF_UPDATE") Then
			Return False
		End If

		Return True
	End Function

	''' <summary>
	''' Makes img1 to img6 nullable MEDIUMBLOB. ExecuteNonQuery results are not examined, so this
	''' step always returns True.
	''' </summary>
	Private Function Patch_v3() As Boolean

		Dim sSQL As String = "ALTER TABLE `assets` CHANGE COLUMN `img1` `img1` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE `assets` CHANGE COLUMN `img2` `img2` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE `assets` CHANGE COLUMN `img3` `img3` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE `assets` CHANGE COLUMN `img4` `img4` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE `assets` CHANGE COLUMN `img5` `img5` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE `assets` CHANGE COLUMN `img6` `img6` MEDIUMBLOB NULL"
		gDB.ExecuteNonQuery(sSQL)

		Return True
	End Function

	''' <summary>
	''' Adds two integer columns with default 1 to pda_regist, then creates the history table.
	''' </summary>
	Private Function Patch_v4() As Boolean
		If Not gDB.AddColumn("pda_regist", "reg_status", mjDBBase.enmFieldType.FT_Integer, _
										   0, "1", "") Then
			Return False
		End If
		If Not gDB.AddColumn("pda_regist", "count", mjDBBase.enmFieldType.FT_Integer, _
										   0, "1", "") Then
			Return False
		End If
		' Sets reg_status to 1 on every existing row, so rows present before the column was added
		' hold the same value as new ones.
		gDB.ExecuteNonQuery("UPDATE pda_regist SET reg_status = 1")

		' IF NOT EXISTS lets this statement run without effect when the table is already present.
		Dim sSQL As String = "CREATE TABLE IF NOT EXISTS `pda_regist_history` ( "
		sSQL &= " `code` INT UNSIGNED NOT NULL AUTO_INCREMENT, "
		sSQL &= " `device_id` VARCHAR(100) DEFAULT '' NOT NULL, "
		sSQL &= " `reg_status` INT DEFAULT 1 NOT NULL, "
		sSQL &= " `registdate` DATETIME NOT NULL,"
		sSQL &= " PRIMARY KEY (`code`)) COMMENT='PDA 등록내역 테이블' ENGINE=InnoDB "
		gDB.ExecuteNonQuery(sSQL)

		Return True
	End Function


	''' <summary>
	''' Creates assets_log and stocktaking_log, then adds the pda_inout, pda_outtime and pda_intime
	''' columns to stocktaking_m. Each CREATE is confirmed by a SHOW TABLES lookup rather than by
	''' the ExecuteNonQuery result.
	''' </summary>
	Private Function Patch_v5() As Boolean
		Dim sSQL As String

		'자산로그 테이블생성
		sSQL = "CREATE TABLE `assets_log` ( "
		sSQL &= " `code` INT(11) NOT NULL AUTO_INCREMENT, "
		sSQL &= " `assets_code` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `assetname` VARCHAR(100) Not NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `modelname` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `serialno` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `spec` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `bcode` VARCHAR(30) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `usestat` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `buydate` VARCHAR(10) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `buyamount` DOUBLE Not NULL DEFAULT '0', "
		sSQL &= " `enddate` VARCHAR(10) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `itemcode` VARCHAR(10) Not NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `zonecode` VARCHAR(10) Not NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `deptcode` VARCHAR(10) Not NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `offrcode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `usercode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `custcode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `bigo` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `hidden` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `ufield1` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield2` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield3` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield4` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `reg_ucode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `frstdttm` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `dep_skip` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `dep_code` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `dep_years` INT(11) NULL DEFAULT NULL, "
		sSQL &= " `dep_last` DOUBLE NOT NULL DEFAULT '0', "
		sSQL &= " `dep_rate` DOUBLE Not NULL DEFAULT '0', "
		sSQL &= " `dep_amt` DOUBLE Not NULL DEFAULT '0', "
		sSQL &= " `ufield5` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield6` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield7` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `ufield8` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `del_ucode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `del_uname` VARCHAR(10) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `del_datetime` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " PRIMARY KEY(`code`) USING BTREE "
		sSQL &= ") "
		sSQL &= "COLLATE ='euckr_korean_ci' "
		sSQL &= "ENGINE = InnoDB;"
		gDB.ExecuteNonQuery(sSQL)
		' The backslash escapes the underscore, which LIKE would otherwise match as any single
		' character. An empty result means the table does not exist, and the step fails.
		Dim sTbl As String = gDB.ExecuteScalar("SHOW TABLES LIKE 'assets\_log'")
		If sTbl = "" Then
			Return False
		End If

		'실사내역상세로그 테이블생성
		sSQL = "CREATE TABLE `stocktaking_log` ( "
		sSQL &= " `code` INT(11) Not NULL AUTO_INCREMENT, "
		sSQL &= " `stock_code` INT(11) NOT NULL DEFAULT '0', "
		sSQL &= " `asetcode` INT(11) Not NULL, "
		sSQL &= " `regdate` VARCHAR(10) NOT NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `resultm` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `itemcode` VARCHAR(10) NULL DEFAULT NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `zonecode` VARCHAR(10) NULL DEFAULT NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `deptcode` VARCHAR(10) NULL DEFAULT NULL COLLATE 'euckr_korean_ci', "
		sSQL &= " `offrcode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `bigo` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `reg_ucode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `frstdttm` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `pda_inout` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `pda_outtime` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `pda_intime` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `resultd` INT(11) Not NULL DEFAULT '0', "
		sSQL &= " `detail_bigo` VARCHAR(100) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `log_style` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `log_ucode` VARCHAR(6) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `log_uname` VARCHAR(10) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " `log_datetime` VARCHAR(50) Not NULL DEFAULT '' COLLATE 'euckr_korean_ci', "
		sSQL &= " PRIMARY KEY(`code`) USING BTREE "
		sSQL &= ") "
		sSQL &= "COLLATE ='euckr_korean_ci' "
		sSQL &= "ENGINE = InnoDB "
		gDB.ExecuteNonQuery(sSQL)
		' Same existence check as for assets_log, with the underscore escaped in the same way.
		sTbl = gDB.ExecuteScalar("SHOW TABLES LIKE 'stocktaking\_log'")
		If sTbl = "" Then
			Return False
		End If

		'실사마스터테이블 필드추가 : [pda_inout] [pda_outtime]	[pda_intime]
		If Not gDB.AddColumn("stocktaking_m", "pda_inout", mjDBBase.enmFieldType.FT_Integer, _
										   0, "0", "") Then
			Return False
		End If
		' Text columns get a length of 50 and an empty-string default, while pda_inout above is an
		' integer with default 0.
		If Not gDB.AddColumn("stocktaking_m", "pda_outtime", mjDBBase.enmFieldType.FT_Text, _
										   50, "''", "") Then
			Return False
		End If
		If Not gDB.AddColumn("stocktaking_m", "pda_intime", mjDBBase.enmFieldType.FT_Text, _
										   50, "''", "") Then
			Return False
		End If

		Return True
	End Function

	''' <summary>
	''' Gives defaults to columns that Patch_v5 created NOT NULL without one. After this step,
	''' inserts that omit assetname, itemcode, zonecode, deptcode or regdate store '', and inserts
	''' that omit asetcode store 0. Results are not examined, so this step always returns True.
	''' </summary>
	Private Function Patch_v6() As Boolean
		Dim sSQL As String
		sSQL = "ALTER TABLE assets_log ALTER COLUMN assetname SET DEFAULT ''"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE assets_log ALTER COLUMN itemcode SET DEFAULT ''"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE assets_log ALTER COLUMN zonecode SET DEFAULT ''"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE assets_log ALTER COLUMN deptcode SET DEFAULT ''"
		gDB.ExecuteNonQuery(sSQL)

		sSQL = "ALTER TABLE stocktaking_log ALTER COLUMN asetcode SET DEFAULT 0"
		gDB.ExecuteNonQuery(sSQL)
		sSQL = "ALTER TABLE stocktaking_log ALTER COLUMN regdate SET DEFAULT ''"
		gDB.ExecuteNonQuery(sSQL)

		Return True
	End Function


#End Region

End Module
