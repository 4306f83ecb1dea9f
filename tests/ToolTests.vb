' Jobs 1 (hosted sign-in), 13 (stocktaking), 15 (settings), 16 (data tools), 17 (PDA), version update and
' the licence flow's registration screens.
Imports System.IO

''' <summary>
''' Each test starts from EnsureLogin, drives one tool screen through queued dialog handlers, and
''' checks the message boxes and database rows left behind.
''' </summary>
Public Class ToolTests
    ''' <summary>
    ''' Returns the first line of a message, cut at the first CR or LF. Messages with extra detail
    ''' lines are thus compared by their heading.
    ''' </summary>
    Private Shared Function Msg(i As Integer) As String
        Return Messages(i).Split(ChrW(13), ChrW(10))(0)
    End Function

    <Fact>
    Public Sub HostedSignInAndConnectionTests()
        ' Works on the login form, so the database is closed first and EnsureLogin must restore it
        ' at the end.
        EnsureLogin()
        Run(Sub()
                gDB.DBClose(True)
                Dim f = OpenLogin()
                f.btnServerSetup.PerformClick()
                ' Tab 0 is the hosted sign-in. An unknown ID is tested first, then a known one,
                ' and then the own-server settings on tab 1 are tested.
                f.TabControl1.SelectedIndex = 0
                Type(f.txtElvevanID, "nobody")
                f.btnConnectTest.PerformClick()
                Type(f.txtElvevanID, "mj") : Type(f.txtElvevanPwd, "")
                f.btnConnectTest.PerformClick()
                f.TabControl1.SelectedIndex = 1
                Type(f.txtDBIP, "127.0.0.1") : Type(f.txtDBName, TestDb) : Type(f.txtDBID, TestDb) : Type(f.txtDBPwd, "")
                f.btnConnectTest.PerformClick()
                ' Back on the hosted tab, OK signs in with the hosted ID chosen above.
                f.TabControl1.SelectedIndex = 0
                Type(f.txtUserID, "ADMIN") : Type(f.txtPassword, "")
                f.btnOK.PerformClick()
            End Sub)
        ' A first sign-in to the hosted database also asks to patch it (answered Yes).
        Assert.Equal({"[error] 회원ID 또는 암호가 일치하지 않습니다.", "테스트 성공", "테스트 성공"}, Enumerable.Range(0, 3).Select(AddressOf Msg).ToArray())
        ' The last box is the patch question, which the default Yes answer accepts.
        Assert.Equal("잠깐!", Msg(Messages.Count - 1))
        ' The hosted ID is turned into the prefixed database name that the session now uses.
        Assert.Equal("ams_mj", g_sDBName)
        Assert.Equal("mj|ADMIN", g_sDBID & "|" & g_LoginUser.UserID)
        Assert.Equal("ams_mj", Scalar("SELECT DATABASE()"))
        ' g_sDBName now differs from TestDb, so EnsureLogin closes and logs back in to the test
        ' database; the next assertion proves it.
        EnsureLogin()
        Assert.Equal(TestDb, Scalar("SELECT DATABASE()"))
    End Sub

    ' Two assets in a first-level item (adding assets is the asset register's job; the asset sum screen needs one).
    Private Shared Function NewAssets(name As String) As String()
        ' INSERT IGNORE skips the item row instead of failing when it collides with a key already
        ' present, so repeat calls work.
        Exec("INSERT IGNORE INTO codetree (code, cdname, pcode, sortn, lv, pname1) VALUES ('I001000000','비품','I000000000',1,1,'비품')")
        Exec("INSERT INTO assets (assetname, itemcode, zonecode, deptcode) VALUES ('" & name & "1','I001000000','Z000000000','D000000000'), ('" & name & "2','I001000000','Z000000000','D000000000')")
        ' The two rows are taken to hold the two highest codes: with MAX(code) 42 this returns
        ' {41, 42}.
        Return {Scalar("SELECT MAX(code) - 1 FROM assets"), Scalar("SELECT MAX(code) FROM assets")}
    End Function

    ' Edits a cell as a user would; a combo pick is typed as the name its list shows.
    Private Shared Sub EditCell(g As DataGridView, row As Integer, col As String, value As Object)
        ' The grid's own editing control is used, so its end-edit handling sees the value as if it
        ' were typed.
        g.CurrentCell = g.Rows(row).Cells(col)
        g.BeginEdit(False)
        ' DropDown lets the combo take free text, so a list name such as the mismatch result can
        ' be typed instead of picked.
        If TypeOf g.EditingControl Is ComboBox Then CType(g.EditingControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown
        g.EditingControl.Text = CStr(value)
        g.EndEdit()
    End Sub

    <Fact>
    Public Sub StocktakingRoundResultsMarkAllAndDelete()
        EnsureLogin()
        Dim a = NewAssets("실사"), shown = ""
        Dim s = OpenScreen(Of frmStocktakingMast)(Main.mnuStocktaking)
        ' The save dialog is just saved as opened.
        OnDialog(Of frmStocktakingSave)(Sub(f) f.btnSave.PerformClick())
        Run(Sub() s.btnDataAdd.PerformClick())
        Dim m = Scalar("SELECT MAX(code) FROM stocktaking_m")
        ' A new round holds one detail row for each asset.
        Assert.Equal(Scalar("SELECT COUNT(*) FROM assets"), Scalar("SELECT COUNT(*) FROM stocktaking_t WHERE mcode=" & m))
        Run(Sub()
                ' Selecting the round by code and querying loads its details.
                s.dgMast.CurrentCell = s.dgMast.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("m_code").Value) = m).Cells("m_regdate")
                s.btnQuery_Detail.PerformClick()
                Dim r = s.dgDetail.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("d_asetcode").Value) = a(0)).Index
                ' FormattedValue gives the names the combo cells show, not the stored codes.
                shown = s.dgDetail.Rows(r).Cells("d_usestat").FormattedValue & "|" & s.dgDetail.Rows(r).Cells("d_zonecode").FormattedValue
                EditCell(s.dgDetail, r, "d_resultd", "불일치")
                EditCell(s.dgDetail, r, "d_s_bigo", "책상 밑")
            End Sub)
        Assert.Equal("사용|위치", shown)
        ' The picked name is stored as code 2, and the note is saved. Both are written at once,
        ' without a save button.
        Assert.Equal("2|책상 밑", Scalar("SELECT CONCAT(resultd,'|',bigo) FROM stocktaking_t WHERE mcode=" & m & " AND asetcode=" & a(0)))
        ' The round result stays 0 while a detail differs.
        Assert.Equal("0", Scalar("SELECT resultm FROM stocktaking_m WHERE code=" & m))
        ' Match-all sets every detail to 1 and the round result to 1; the current master row shows
        ' the new name too.
        Run(Sub() s.btnSameAll.PerformClick())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM stocktaking_t WHERE resultd<>1 AND mcode=" & m))
        Assert.Equal("1", Scalar("SELECT resultm FROM stocktaking_m WHERE code=" & m))
        Assert.Equal("일치", Run(Function() s.dgMast.CurrentRow.Cells("m_resultm_name").Value))
        ' A period with no round clears the details too, so match-all has nothing to work on.
        Run(Sub()
                ' A one-day range with no round empties both grids, so match-all only shows its
                ' message. The dates are then restored and the round is selected again for the
                ' delete.
                s.dtpDate1.Value = #1/1/2000# : s.dtpDate2.Value = #1/1/2000#
                s.btnQuery.PerformClick()
                s.btnSameAll.PerformClick()
                s.dtpDate1.Value = Date.Today : s.dtpDate2.Value = Date.Today
                s.btnQuery.PerformClick()
                s.dgMast.CurrentCell = s.dgMast.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("m_code").Value) = m).Cells("m_regdate")
            End Sub)
        Assert.Equal("먼저 재물조사 자료를 조회 후 처리 가능합니다.", Messages.Last())
        ' The delete removes the round's master and detail rows and writes a log row.
        Run(Sub() s.btnDataDel.PerformClick())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM stocktaking_t WHERE mcode=" & m))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM stocktaking_m WHERE code=" & m))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM stocktaking_log WHERE log_style='삭제' AND stock_code=" & m))
        Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub CommonSettingsSaveAndReload()
        EnsureLogin()
        Dim shown As String = Nothing
        ' The first OK with a blank term is refused and the dialog stays open, so the same handler
        ' then fills the real values and presses OK again.
        OnDialog(Of frmOptionsDB)(Sub(f)
                                      f.txtRename1.Text = " "
                                      f.btnOK.PerformClick()
                                      f.txtRename1.Text = "형식"
                                      f.txtCompanyName.Text = "테스트상사"
                                      f.chkItem1.Checked = True : f.txtAddItem1.Text = "색상" : f.chkItemCard1.Checked = True
                                      ' These two indexes are expected to be stored as 4 and 2.
                                      f.cmbMonth.SelectedIndex = 3 : f.cmbBcodeLen.SelectedIndex = 2
                                      f.btnOK.PerformClick()
                                  End Sub)
        Run(Sub() Main.mnuOptionsDB.PerformClick())
        Assert.Equal("자산정보 용어는 빈칸으로 변경할 수 없습니다.", Messages.Single())
        ' FIELD orders GROUP_CONCAT in the order of the names listed, so the values line up with
        ' the expected string. An extra field is stored as "shown;name;card".
        Assert.Equal("테스트상사|형식|1;색상;1|4|2", Scalar("SELECT GROUP_CONCAT(optvalue ORDER BY FIELD(optname,'our_comp_name','assets_renfid1','assets_ufield1','AcntStartMon','AutoBcodeLen') SEPARATOR '|') FROM options WHERE optname IN ('our_comp_name','assets_renfid1','assets_ufield1','AcntStartMon','AutoBcodeLen')"))
        ' The saved options are also loaded into the program's globals without reopening.
        Assert.True(g_AddFids(0).isShown AndAlso g_AddFids(0).itemName = "색상" AndAlso g_RenFids(0).itemName = "형식")
        ' In demo the main window keeps its label; a registered copy shows the company. The reload restores the terms.
        Assert.NotEqual("테스트상사", Run(Function() Main.lblDemoVer.Text))
        ' Registered mode is switched on so the company name reaches the main window on the next
        ' save.
        g_bDemoUse = False
        OnDialog(Of frmOptionsDB)(Sub(f)
                                      ' Records what the dialog loads from the database: the
                                      ' checkbox values run together as True…True, and the two
                                      ' indexes as "32".
                                      shown = f.txtCompanyName.Text & "|" & f.txtRename1.Text & "|" & f.chkItem1.Checked & f.txtAddItem1.Text & f.chkItemCard1.Checked & "|" & f.cmbMonth.SelectedIndex & f.cmbBcodeLen.SelectedIndex
                                      ' These changes are saved and then checked: unticking item 1
                                      ' gives a leading 0 in the stored field.
                                      f.txtRename1.Text = "모델명" : f.chkItem1.Checked = False
                                      f.cmbMonth.SelectedIndex = 0 : f.cmbBcodeLen.SelectedIndex = 0
                                      f.btnOK.PerformClick()
                                  End Sub)
        Run(Sub() Main.mnuOptionsDB.PerformClick())
        Assert.Equal("테스트상사|형식|True색상True|32", shown)
        Assert.Equal("테스트상사", Run(Function() Main.lblDemoVer.Text))
        Assert.Equal("0;색상;1", Scalar("SELECT optvalue FROM options WHERE optname='assets_ufield1'"))
    End Sub

    <Fact>
    Public Sub PcSettingsSaveAndReload()
        EnsureLogin()
        Dim shown As String = Nothing
        OnDialog(Of frmOptionsPC)(Sub(f)
                                      ' The printer settings are changed and saved to the local
                                      ' settings.
                                      f.cmbModels.SelectedValue = "TTP-243"
                                      f.cmbBaud.SelectedIndex = f.cmbBaud.FindStringExact("19200")
                                      f.numLabelWidth.Value = 60 : f.numMaginB.Value = 1
                                      f.cmbBarcodeWidth.SelectedIndex = 2 : f.chkItem2.Checked = False
                                      f.cmbItem1.SelectedValue = "serialno"
                                      f.btnOK.PerformClick()
                                  End Sub)
        Run(Sub() Main.mnuOptionsPC.PerformClick())
        ' Each key is read with the BarCodePrint_ prefix. Barcode width index 2 is stored as 3,
        ' and an unticked item as 0.
        Assert.Equal("TTP-243|19200|60|1|3|0|serialno", String.Join("|", {"Model", "BaudRate", "LabelWidth", "MG_B", "BarcodeWidth", "ItemChk2", "ItemVal1"}.Select(Function(k) GetLocalSetting("BarCodePrint_" & k))))
        ' The second open only reads the reloaded values and closes without saving.
        OnDialog(Of frmOptionsPC)(Sub(f)
                                      shown = f.cmbModels.SelectedValue & "|" & f.cmbBaud.Text & "|" & f.numLabelWidth.Value & "|" & f.numMaginB.Value & "|" & f.cmbBarcodeWidth.SelectedIndex & "|" & f.chkItem2.Checked & "|" & f.cmbItem1.SelectedValue
                                      f.Close()
                                  End Sub)
        Run(Sub() Main.mnuOptionsPC.PerformClick())
        ' The stored 3 comes back as index 2.
        Assert.Equal("TTP-243|19200|60|1|2|False|serialno", shown)
    End Sub

    <Fact>
    Public Sub BackupRefusedInDemoThenDumpsIntoChosenFolder()
        EnsureLogin()
        ' In demo mode the backup is refused with a message; the handler then closes the dialog.
        OnDialog(Of frmDataBackup_mysql)(Sub(f)
                                             f.btnBackup.PerformClick()
                                             f.Close()
                                         End Sub)
        Run(Sub() Main.mnuToolBackup.PerformClick())
        Assert.Equal("죄송합니다.", Msg(0))
        ' Registered mode allows the backup.
        EnsureLogin(demo:=False)
        ' A new folder per run means the file counts below see only this test's files.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ams_backup_" & Guid.NewGuid().ToString("N"))).FullName
        Dim listed As String = Nothing, leftAfterFailure = -1
        ' Kept so the password can be restored after the failing attempt.
        Dim pwd = g_sDBPwd
        OnDialog(Of frmDataBackup_mysql)(Sub(f)
                                             f.FolderBrowserDialog1.SelectedPath = dir
                                             ' The folder dialog starts on SelectedPath, so
                                             ' accepting it chooses dir.
                                             OnDialog(Of Form)(Sub(d) CType(d.AcceptButton, Button).PerformClick())
                                             f.btnFolderFind.PerformClick()
                                             ' A dump refused by the server (a wrong password) fails and leaves no file.
                                             g_sDBPwd = "wrong"
                                             f.btnBackup.PerformClick()
                                             g_sDBPwd = pwd
                                             ' Counted between the two attempts, after the real
                                             ' password is back.
                                             leftAfterFailure = Directory.GetFiles(dir).Length
                                             f.btnBackup.PerformClick()
                                             ' The dialog's file list is read before it closes.
                                             listed = String.Join("|", f.lstFiles.Items.Cast(Of String))
                                             f.Close()
                                         End Sub)
        Run(Sub() Main.mnuToolBackup.PerformClick())
        ' The chosen folder is kept in the local settings.
        Assert.Equal(dir, GetLocalSetting("DataBackupPath"))
        Assert.Equal(0, leftAfterFailure)
        Assert.Contains("백업에 실패했습니다.", Messages)
        ' Single requires exactly one dump with this name pattern, so the failed attempt left
        ' none.
        Dim dump = Directory.GetFiles(dir, "AMS_CS-*.dat").Single()
        Assert.Equal("백업이 완료되었습니다.", Msg(Messages.Count - 1))
        Assert.Contains(Path.GetFileName(dump), listed)
        ' The dump holds the assets table definition.
        Assert.Contains("CREATE TABLE `assets`", File.ReadAllText(dump))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub DataResetKeepsOnlyWhatIsLeftUnticked()
        EnsureLogin()
        ' Seeds rows in each area the reset can clear, including a department D001000000 and an
        ' employee in it.
        Dim seed = Sub()
                       NewAssets("초기화")
                       Exec("INSERT INTO stocktaking_m (regdate) VALUES ('2024-01-01')")
                       Exec("INSERT INTO customer (code, compname) VALUES ('900001','초기화업체')")
                       Exec("INSERT INTO local_user (code, username, deptcode) VALUES ('900001','초기화사원','D001000000')")
                       Exec("INSERT INTO codetree (code, cdname, pcode, lv) VALUES ('D001000000','초기화부서','D000000000',1)")
                   End Sub
        ' Gives "assets|rounds|customers|users|codetree codes|admin's department" for one compare.
        Dim counts = Function() Scalar("SELECT CONCAT_WS('|', (SELECT COUNT(*) FROM assets), (SELECT COUNT(*) FROM stocktaking_m), (SELECT COUNT(*) FROM customer), (SELECT COUNT(*) FROM local_user), (SELECT GROUP_CONCAT(code ORDER BY code) FROM codetree), (SELECT deptcode FROM local_user WHERE code='000000'))")
        ' Ticks all boxes or none, then presses the dialog's run button and closes it.
        Dim clear = Sub(all As Boolean)
                        OnDialog(Of frmDataClear)(Sub(f)
                                                      If all Then f.btnSelectAll.PerformClick() Else f.btnDeSelectAll.PerformClick()
                                                      f.btnBackup.PerformClick()
                                                      f.Close()
                                                  End Sub)
                        Run(Sub() Main.mnuToolClear.PerformClick())
                    End Sub
        seed()
        clear(False)
        ' Even with nothing ticked, assets and rounds go to 0 while the customer stays.
        Assert.StartsWith("0|0|", counts())
        Assert.Contains("초기화업체", Scalar("SELECT GROUP_CONCAT(compname) FROM customer"))
        Assert.Equal("초기화가 완료되었습니다.", Msg(Messages.Count - 1))
        ' The admin is moved to the seeded department so the next reset must move him back.
        Exec("UPDATE local_user SET deptcode='D001000000' WHERE code='000000'")
        clear(True)
        ' Only the admin is left, codetree keeps its three roots, and the admin's department is
        ' the root again.
        Assert.Equal("0|0|0|1|D000000000,I000000000,Z000000000|D000000000", counts())
        ' Each COUNT(*) > 1 gives 1 when more than one log row carries the reset mark.
        Assert.Equal("1|1", Scalar("SELECT CONCAT((SELECT COUNT(*) > 1 FROM stocktaking_log WHERE bigo='데이터초기화'), '|', (SELECT COUNT(*) > 1 FROM assets_log WHERE assetname='데이터초기화'))"))
    End Sub

    ' The grid as frmDataImport's OLE DB read of Sheet1 leaves it (that read is Windows-only): text columns,
    ' a date and a number column, empty cells DBNull. Row: item, name, buy date, amount, dept, zone, manager, user, vendor.
    Private Shared Sub FillSheet(f As frmDataImport, ParamArray rows As Object()())
        ' Date and number columns are typed so the import sees the same value types as a sheet
        ' read.
        Dim t As New DataTable
        For Each c In "품목명,자산명,모델명,시리얼,규격,취득일자,취득가액,부서명,위치명,담당자명,사용자명,구매처명,바코드,메모,추가항목1,추가항목2,추가항목3,추가항목4,추가항목5,추가항목6,추가항목7,추가항목8".Split(","c)
            t.Columns.Add(c, If(c = "취득일자", GetType(Date), If(c = "취득가액", GetType(Double), GetType(String))))
        Next
        For Each r In rows
            ' Every one of the 22 cells starts as DBNull.
            Dim v = Enumerable.Repeat(Of Object)(DBNull.Value, 22).ToArray()
            ' The nine given values go to columns 0, 1 and 5 to 11 in the order named above, and
            ' Nothing becomes DBNull.
            For i = 0 To 8 : v({0, 1, 5, 6, 7, 8, 9, 10, 11}(i)) = If(r(i), DBNull.Value) : Next
            v(21) = "추가8"
            t.Rows.Add(v)
        Next
        f.dgList.DataSource = t.DefaultView
        ' Sorting is turned off on every column.
        For Each col As DataGridViewColumn In f.dgList.Columns : col.SortMode = DataGridViewColumnSortMode.NotSortable : Next
    End Sub

    <Fact>
    Public Sub ExcelImportValidatesThenRegistersNamesAndAssets()
        EnsureLogin()
        Dim before = CInt(Scalar("SELECT COUNT(*) FROM assets"))
        ' The last five digits of the whole seconds count keep names apart between runs:
        ' 63712354321 seconds gives 54321.
        Dim n = (Now.Ticks \ 10000000 Mod 100000).ToString()
        ' The second row leaves the date, amount, manager and vendor empty.
        Dim good = {New Object() {"엑셀품목" & n, "노트북", #5/10/2011#, 1500000.0, "엑셀부서" & n, "엑셀위치" & n, "관리자", "엑셀사원" & n, "엑셀업체" & n},
                    New Object() {"엑셀품목" & n, "모니터", Nothing, Nothing, "엑셀부서" & n, "엑셀위치" & n, Nothing, "엑셀사원" & n, Nothing}}
        Dim xls = Path.Combine(Path.GetTempPath(), "import.xls")
        ' An empty file gives the file dialog a real path to pick.
        File.WriteAllText(xls, "")
        OnDialog(Of frmDataImport)(Sub(f)
                                       ' Picking the file saves its folder; Mono has no OleDb to read it (the grid is then filled as that read would).
                                       PickFile(xls) : f.btnFolderFind.PerformClick()
                                       ' The first sheet's second row lacks the asset name and
                                       ' user, so validation reports a missing required field.
                                       FillSheet(f, good(0), {good(0)(0), Nothing, Nothing, Nothing, good(0)(4), good(0)(5), Nothing, Nothing, Nothing})
                                       f.btnValidate.PerformClick()
                                       ' The full sheet passes that check but names base data not
                                       ' yet registered.
                                       FillSheet(f, good)
                                       f.btnValidate.PerformClick()
                                       f.chkAutoSaveAll.Checked = True
                                       f.cmbItemLv1.SelectedIndex = 0
                                       ' btnBackup is the button that runs the import on this
                                       ' screen.
                                       f.btnBackup.PerformClick()
                                       f.Close()
                                   End Sub)
        ' A sheet date becomes text by the PC's date format: the program is made for Korean Windows.
        Run(Sub()
                Dim c = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
                Main.mnuToolimport.PerformClick()
                Threading.Thread.CurrentThread.CurrentCulture = c
            End Sub)
        Assert.Equal(Path.GetDirectoryName(xls), GetLocalSetting("DataImportPath", ""))
        ' Confirmation questions are left out and each message is cut at its first CR. The first
        ' message comes from the failed sheet read.
        Assert.Equal({"OleDb is not implemented", "필수 필드에 데이터가 입력되지 않았습니다.", "미등록 기초자료 발견!", "가져오기를 완료했습니다."}, Messages.Where(Function(m) Not m.StartsWith("정말")).Select(Function(m) m.Split(ChrW(13))(0)).ToArray())
        Assert.Equal(before + 2, CInt(Scalar("SELECT COUNT(*) FROM assets")))
        ' # stands for n. The WHERE keeps the two newest assets, whose joined names come back in
        ' code order.
        Assert.Equal("노트북|엑셀품목#|엑셀부서#|엑셀위치#|관리자|엑셀사원#|엑셀업체#|2011-05-10|1500000|추가8 모니터|엑셀품목#|엑셀부서#|엑셀위치#||엑셀사원#|||0|추가8".Replace("#", n),
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', a.assetname, i.cdname, d.cdname, z.cdname, IFNULL(o.username,''), u.username, IFNULL(c.compname,''), a.buydate, a.buyamount, a.ufield8) ORDER BY a.code SEPARATOR ' ') FROM assets a JOIN codetree i ON i.code=a.itemcode JOIN codetree d ON d.code=a.deptcode JOIN codetree z ON z.code=a.zonecode LEFT JOIN local_user o ON o.code=a.offrcode JOIN local_user u ON u.code=a.usercode LEFT JOIN customer c ON c.code=a.custcode WHERE a.code > (SELECT MAX(code) - 2 FROM assets)"))
        ' The new item sits at level 1 under the item root.
        Assert.Equal("I000000000|1", Scalar("SELECT CONCAT(pcode, '|', lv) FROM codetree WHERE cdname='엑셀품목" & n & "'"))
    End Sub

    ' The PDA stand-in's device folder (see stubs/MakerLibs/Lib/mjPDA.vb): a fresh device id and the PDA program's folder.
    Private Shared Function NewDevice() As String
        ' Backslashes become slashes so Path.Combine gives a usable path here.
        Dim root = GetLocalSetting("PDA_DevicePath", Application.StartupPath & "\PDA_DEVICE").Replace("\"c, "/"c)
        Directory.CreateDirectory(Path.Combine(root, "Program Files", "AMS"))
        ' Eight hex characters of a new GUID make the device id differ per call.
        Dim id = "TE-PDA-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        File.WriteAllText(Path.Combine(root, "DeviceID.txt"), id)
        Return id
    End Function

    ' Runs SQL on the database file on the device, as the PDA program would.
    Private Shared Function OnDevice(sql As String) As String
        Dim root = GetLocalSetting("PDA_DevicePath", Application.StartupPath & "\PDA_DEVICE").Replace("\"c, "/"c)
        ' Opens the database file on the device and returns the query's single value as text.
        Using cn As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(root, "Program Files", "AMS", "dbMain.db")), cmd = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = sql
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub PdaRegistrationWithinLicence()
        EnsureLogin()
        ' In demo mode the PDA menu is refused.
        Run(Sub() Main.mnuPdaRoot.PerformClick())
        Assert.Equal("PDA는 정품등록 후 사용가능합니다.", Msg(0))
        EnsureLogin(demo:=False)
        Dim id = NewDevice()
        ' The licence allows exactly one more registration than the active ones.
        g_iPDALicense = CInt(Scalar("SELECT COUNT(*) FROM pda_regist WHERE reg_status=1")) + 1
        Dim seen As New List(Of String)
        ' Records the PDA id and register state when the dialog opens, and the count label and
        ' register state after the action.
        Dim regist = Sub(action As Action(Of frmPdaRegist))
                         OnDialog(Of frmPdaRegist)(Sub(f)
                                                       seen.Add(f.txtPdaID.Text & "|" & f.btnRegist.Enabled)
                                                       action(f)
                                                       seen.Add(f.lblPdaCount.Text.Trim() & "|" & f.btnRegist.Enabled)
                                                       f.Close()
                                                   End Sub)
                         Run(Sub() Main.mnuPdaRegist.PerformClick())
                     End Sub
        regist(Sub(f)
                   f.btnRegist.PerformClick()
                   f.txtPdaName.Text = "총무부PDA"
                   f.btnRegist.PerformClick()
                   f.TabControl1.SelectedIndex = 1
                   ' The second tab lists the registrations; the device's row is found by pda_key
                   ' and deleted.
                   f.dgList.CurrentCell = f.dgList.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("pda_key").Value) = id).Cells("pda_name")
                   f.btnRecDel.PerformClick()
               End Sub)
        ' Registering the same device again is answered with the message about a device that has
        ' been registered before.
        regist(Sub(f)
                   f.txtPdaName.Text = "재등록PDA"
                   f.btnRegist.PerformClick()
               End Sub)
        Dim n = g_iPDALicense
        ' After the deletion the count shows n-1, and after re-registering it shows n; in each
        ' case the register button is then off.
        Assert.Equal({id & "|True", "PDA 등록수: " & (n - 1) & "|False", id & "|True", "PDA 등록수: " & n & "|False"}, seen.ToArray())
        Assert.Equal({"PDA관리명이 입력되지 않았습니다.(예: 김대리PDA, 총무부PDA)", "동일한 기기로 최대 10회까지 등록이 가능합니다.", "등록된 이력이 있는 장비입니다."}, Enumerable.Range(0, 3).Select(AddressOf Msg).ToArray())
        Assert.Contains("잔여등록횟수: 9", Messages(1))
        ' The name is updated, the status is 1, and the device's registration count is 2.
        Assert.Equal("재등록PDA|1|2", Scalar("SELECT CONCAT_WS('|', pda_name, reg_status, count) FROM pda_regist WHERE pda_key='" & id & "'"))
        ' The history holds register, cancel and register, in that order.
        Assert.Equal("1,0,1", Scalar("SELECT GROUP_CONCAT(reg_status ORDER BY code) FROM pda_regist_history WHERE device_id='" & id & "'"))
        ' With every licence in use, registering is closed.
        g_iPDALicense = n
        seen.Clear()
        regist(Sub(f) Return)
        Assert.Equal(id & "|False", seen(0))
    End Sub

    <Fact>
    Public Sub PdaExportThenImportOfCountedResults()
        EnsureLogin(demo:=False)
        Dim id = NewDevice()
        Dim a = NewAssets("PDA자산")
        Exec("INSERT INTO stocktaking_m (regdate) VALUES ('" & Date.Today.ToString("yyyy-MM-dd") & "')")
        Dim m = Scalar("SELECT MAX(code) FROM stocktaking_m")
        ' Two detail rows are inserted directly, one for each new asset.
        Exec("INSERT INTO stocktaking_t (mcode, asetcode) VALUES (" & m & "," & a(0) & "), (" & m & "," & a(1) & ")")
        Dim export = Sub()
                         OnDialog(Of frmPdaExport)(Sub(f)
                                                       f.btnExport.PerformClick()
                                                       f.Close()
                                                   End Sub)
                         Run(Sub() Main.mnuPdaExport.PerformClick())
                     End Sub
        export()
        ' An unregistered device is refused before any data is sent.
        Assert.Equal("등록되지 않은 PDA입니다. 먼저 [메뉴: PDA > PDA사용등록] 후 사용하시기 바랍니다.", Msg(0))
        Exec("INSERT INTO pda_regist (pda_key, pda_name) VALUES ('" & id & "','실사PDA')")
        export()
        Assert.Equal("데이터 전송이 완료되었습니다.", Msg(1))
        ' The round is marked as sent with 1.
        Assert.Equal("1", Scalar("SELECT pda_inout FROM stocktaking_m WHERE code=" & m))
        ' SQLite's || joins the device's detail count and its database version into one value.
        Assert.Equal("2|1", OnDevice("SELECT (SELECT COUNT(*) FROM stocktaking_t WHERE mcode=" & m & ") || '|' || (SELECT MAX(ver) FROM dbversion WHERE dbid='pdamain')"))
        ' Counted on the PDA: one asset found broken (불일치, 불용).
        OnDevice("UPDATE stocktaking_t SET resultd=2, bigo='파손', rowmodify=1 WHERE mcode=" & m & " AND asetcode=" & a(0))
        OnDevice("UPDATE stocktaking_t SET resultd=1, rowmodify=1 WHERE mcode=" & m & " AND asetcode=" & a(1))
        OnDevice("UPDATE assets SET usestat=12, rowmodify=1 WHERE code=" & a(0))
        ' A status the code table does not name.
        OnDevice("UPDATE assets SET usestat=9, rowmodify=1 WHERE code=" & a(1))
        OnDialog(Of frmPdaImport)(Sub(f)
                                      f.btnImport.PerformClick()
                                      f.Close()
                                  End Sub)
        Run(Sub() Main.mnuPdaImport.PerformClick())
        Assert.Equal("가져오기를 완료하였습니다.", Msg(Messages.Count - 1))
        ' The device's results and notes overwrite the server rows; the second asset has no note.
        Assert.Equal("2:파손,1:", Scalar("SELECT GROUP_CONCAT(resultd, ':', bigo ORDER BY asetcode) FROM stocktaking_t WHERE mcode=" & m))
        ' After import the round's result is 2, as one asset differs, and pda_inout becomes 2.
        Assert.Equal("2|2", Scalar("SELECT CONCAT(resultm, '|', pda_inout) FROM stocktaking_m WHERE code=" & m))
        ' The history row records the old and new status names; the unnamed status 9 gives an
        ' empty new name.
        Assert.Equal("12|사용>불용", Scalar("SELECT CONCAT(a.usestat, '|', h.valold, '>', h.valnew) FROM assets a JOIN asset_history h ON h.asetcode=a.code AND h.histtype='사용상태 변경(PDA)' WHERE a.code=" & a(0)))
        Assert.Equal("9|사용>", Scalar("SELECT CONCAT(a.usestat, '|', h.valold, '>', h.valnew) FROM assets a JOIN asset_history h ON h.asetcode=a.code AND h.histtype='사용상태 변경(PDA)' WHERE a.code=" & a(1)))
        ' The device's change flags are reset after the import.
        Assert.Equal("0", OnDevice("SELECT (SELECT SUM(rowmodify) FROM stocktaking_t) + (SELECT SUM(rowmodify) FROM assets)"))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "PDA_WORK", "dbMain.db")))
        ' A user kept to his own department (the root one) marks only its rounds as sent.
        Exec("INSERT INTO stocktaking_m (regdate, deptcode) VALUES ('" & Date.Today.ToString("yyyy-MM-dd") & "','D000000000'), ('" & Date.Today.ToString("yyyy-MM-dd") & "','D001000000')")
        Dim own = Scalar("SELECT MAX(code) - 1 FROM stocktaking_m")
        BaseDataTests.AddUser("tdPda", ("mnuPdaExport", 1))
        Try
            ' The user with export right logs in registered and runs the same export helper.
            BaseDataTests.Relogin("TDPDA", "pw", demo:=False)
            export()
        Finally
            BaseDataTests.BackToAdmin()
        End Try
        ' Only the root-department round is marked as sent.
        Assert.Equal("1,0", Scalar("SELECT GROUP_CONCAT(pda_inout ORDER BY code) FROM stocktaking_m WHERE code >= " & own))
    End Sub

    ''' <summary>Waits for the Explorer stand-in's window on the folder (xmessage titled with it), closes it and tells whether it came.</summary>
    Private Shared Function ExplorerShows(folder As String) As Boolean
        ' Polls for up to 10 seconds.
        Dim t = Now.AddSeconds(10)
        Do Until Now > t
            ' Mono names a process it started by the program it was asked for, so the command line tells.
            For Each p In Process.GetProcesses()
                Dim cmd = ""
                ' /proc holds the command line with NUL-separated arguments; processes that end
                ' during the scan throw IOException and are skipped.
                Try : cmd = File.ReadAllText("/proc/" & p.Id & "/cmdline") : Catch ex As IOException : End Try
                ' The window is closed by killing its process, so none is left open after the
                ' test.
                If cmd.StartsWith("xmessage") AndAlso cmd.Contains(folder) Then p.Kill() : Return True
            Next
            Threading.Thread.Sleep(100)
        Loop
        Return False
    End Function

    <Fact>
    Public Sub OpensDataFolderInExplorer()
        EnsureLogin()
        Run(Sub() Main.mnuToolOpenDBFolder.PerformClick())
        ' The database folder under the start-up path is opened.
        Assert.True(ExplorerShows(Application.StartupPath & "/DBS"))
    End Sub

    <Fact>
    Public Sub PdaProgramVersionAndDownload()
        EnsureLogin(demo:=False)
        Dim cab = Path.Combine(Application.StartupPath, "DBS", "Download", "pda_setup_ver1_0_0.CAB")
        File.Delete(cab)
        Dim ver As String = Nothing
        OnDialog(Of frmPdaInstall)(Sub(f)
                                       ver = f.lblLastVer.Text
                                       f.opt2.Checked = True
                                       f.btnDownload.PerformClick()
                                       Dim t = Now.AddSeconds(10)
                                       ' The open-folder button appears when the download
                                       ' finishes. Pump lets that work run while waiting up to 10
                                       ' seconds.
                                       Do Until f.btnOpenFolder.Visible OrElse Now > t : Pump() : Threading.Thread.Sleep(20) : Loop
                                       f.btnOpenFolder.PerformClick()
                                       f.Close()
                                   End Sub)
        Run(Sub() Main.mnuPdaInstall.PerformClick())
        Assert.Equal("1.0.0", ver)
        Assert.True(ExplorerShows(Application.StartupPath & "/DBS/Download"))
        ' Only the confirmation question and the completion message appear.
        Assert.Equal({"정말 다운로드 하시겠습니까?", "다운로드가 완료되었습니다. CAB파일을 PDA에 복사후 설치하셔야 합니다."}, Messages.ToArray())
        ' The downloaded file must equal the source file byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(Application.StartupPath, "..", "..", "..", "stubs", "vendor", "download", "ams_pdaL_setup.CAB")), File.ReadAllBytes(cab))
    End Sub

    <Fact>
    Public Sub NewVersionCheckFindsThisVersionCurrent()
        EnsureLogin()
        ' The update dialog's handler does nothing.
        OnDialog(Of mjForms.frmNewVerUpdate)(Sub(f) Return)
        Run(Sub() Main.mnuNewVerUpdate.PerformClick())
        ' The first message asks for all windows to be closed; the main window afterwards has none
        ' open.
        Assert.Equal("최신버전 업데이트를 하기전에 현재 열려진 모든 창을 닫아야 합니다.", Msg(0))
        Assert.StartsWith("현재 최신버전(Ver ", Msg(1))
        Assert.True(Run(Function() Main.Visible AndAlso Main.MdiChildren.Length = 0))
    End Sub

    ' The licence server stand-in refuses: Mono's browser shows no registration page, and un-registration is not confirmed.
    <Fact>
    Public Sub RegistrationAndUnregistrationAreRefused()
        EnsureLogin()
        Dim shown As String = Nothing
        OnDialog(Of frmRegistration)(Sub(f)
                                         shown = f.Name
                                         f.Close()
                                     End Sub)
        Run(Sub() Main.mnuRegistApp.PerformClick())
        ' The registration form did open and was closed by the handler.
        Assert.Equal("frmRegistration", shown)
        ' In demo mode registering is on and un-registering is off.
        Assert.True(Run(Function() Main.mnuRegistApp.Enabled AndAlso Not Main.mnuUnRegistApp.Enabled))
        ' A registered copy's main window enables un-registration (menuRegistedSetting).
        EnsureLogin(demo:=False)
        OnDialog(Of frmUnRegistration)(Sub(f)
                                           shown = f.lblMsg.Text
                                           f.btnClose.PerformClick()
                                       End Sub)
        Run(Sub()
                ' Enabled is set only around the click and then restored, so the menu state stays
                ' as the program set it.
                Main.mnuUnRegistApp.Enabled = True
                Main.mnuUnRegistApp.PerformClick()
                Main.mnuUnRegistApp.Enabled = False
            End Sub)
        ' The message starts with the refusal line followed by the server's return code.
        Assert.StartsWith("정품등록 취소를 확인받지 못했습니다." & vbCrLf & "ret=-1;", shown)
        Assert.True(Run(Function() Main.Visible))
    End Sub
End Class
