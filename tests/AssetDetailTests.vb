' The detail tabs of the asset screen: repairs, lends, memos.
Public Class AssetDetailTests
    ''' <summary>Adds an asset by a short INSERT (adding one is another job), opens the asset screen on it, shows the tab.</summary>
    Private Shared Function OpenAsset(name As String, bcode As String, tab As Integer, ByRef code As String) As frmAssetsMast
        EnsureLogin()
        ' INSERT IGNORE skips the row when the code already exists, so every test can call this
        ' without a duplicate-key failure on the second and later calls.
        Exec("INSERT IGNORE INTO codetree (code, cdname, pcode, sortn, lv, pname1) VALUES ('I001000000','비품','I000000000',1,1,'비품')")
        Exec("INSERT INTO assets (assetname, bcode, itemcode, zonecode, deptcode) VALUES ('" & name & "','" & bcode & "','I001000000','Z000000000','D000000000')")
        ' MAX(code) is taken as the new asset's code, which holds only while no other insert into
        ' assets runs between these two statements.
        Dim c = Scalar("SELECT MAX(code) FROM assets")
        code = c
        Dim f = OpenScreen(Of frmAssetsMast)(Main.mnuAssetManage)
        ' The main window's first size leaves the asset list no row to show, where Mono's grid fails to move to a row.
        Run(Sub()
                Main.Bounds = Screen.PrimaryScreen.WorkingArea
                ' Every state check box in pnlStateCheck is cleared before the query runs.
                For Each chk In f.pnlStateCheck.Controls.OfType(Of CheckBox)() : chk.Checked = False : Next
                f.btnQuery.PerformClick()
                ' First throws when the new asset is not in the list, so the test fails here
                ' rather than on a later tab. Making a cell of its row current selects the asset
                ' whose details the tabs show.
                f.dgList.CurrentCell = f.dgList.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("code").Value) = c).Cells("assetname")
                ' In these tests index 1 is the repair tab, 2 the lend tab and 3 the memo tab. The
                ' lend and repair tests switch tabs before pressing those tabs' buttons.
                f.tabDetails.SelectedIndex = tab
            End Sub)
        Return f
    End Function

    ''' <summary>Makes the first row of a detail grid current and clicks the button, as a user would.</summary>
    Private Shared Sub ClickOnRow(dg As DataGridView, b As Button)
        Run(Sub()
                ' Only a visible cell can be made current (DataGridView throws for a hidden one),
                ' so the first visible cell of row 0 is used. Each test here has a single detail
                ' row.
                dg.CurrentCell = dg.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(x) x.Visible)
                b.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Queues the next dialog of type T: fills it, then presses its save button.</summary>
    Private Shared Sub Queue(Of T As Form)(fill As Action(Of T))
        OnDialog(Of T)(Sub(d)
                           fill(d)
                           ' Controls.Find searches all nested containers. Indexing (0) throws if
                           ' the dialog has no btnSave, which fails the test instead of leaving
                           ' the dialog open.
                           CType(d.Controls.Find("btnSave", True)(0), Button).PerformClick()
                       End Sub)
    End Sub

    Private Shared Function DataRows(dg As DataGridView) As Integer
        ' The placeholder new row of an editable grid is left out, so an empty grid counts 0 and
        ' not 1.
        Return Run(Function() dg.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Function

    Private Shared Function Q(sql As String, code As String) As String
        ' sql carries a {0} placeholder that takes the asset code unquoted, as in "WHERE
        ' asetcode={0}".
        Return Scalar(String.Format(sql, code))
    End Function

    <Fact>
    Public Sub DetailAndReportTabsFollowTheUsersRights()
        ' A group with the repair tab and the history report alone: the tab that stays first is shown and filled.
        EnsureLogin()
        BaseDataTests.AddUser("tdTabs", ("mnuAssetManage", 1), ("mnuAssetMaRepa", 1), ("mnuAssetHistoryRpt", 0))
        ' The Finally returns to the administrator, so later tests that call EnsureLogin do not
        ' run as this limited user even when an assertion fails.
        Try
            BaseDataTests.Relogin("TDTABS", "pw")
            Dim code As String = Nothing
            ' Index 0 is asked for, yet the assertion below expects TabPage2 to be the selected
            ' and visible tab.
            Dim f = OpenAsset("권한자산", "", 0, code)
            Queue(Of frmAssetRepairSave)(Sub(d) d.txtBigo.Text = "권한 수리")
            Run(Sub() f.btnDataRepairAdd.PerformClick())
            ' Tab name, visibility and the first repair note are joined into one string, so a
            ' single assertion reports all three together.
            Assert.Equal("TabPage2|True|권한 수리", Run(Function() f.tabDetails.SelectedTab.Name & "|" & f.tabDetails.SelectedTab.Visible & "|" & f.dgRepair.Rows(0).Cells("r_regbigo").Value))
            Dim r = OpenScreen(Of frmAssetRpt)(Main.mnuAssetHistoryRpt)
            ' The history report opened through its own menu item likewise expects TabPage2 to be
            ' selected and visible.
            Assert.Equal("TabPage2|True", Run(Function() r.tabMain.SelectedTab.Name & "|" & r.tabMain.SelectedTab.Visible))
        Finally
            BaseDataTests.BackToAdmin()
        End Try
    End Sub

    <Fact>
    Public Sub RepairRequestEditCompleteDelete()
        Dim code As String = Nothing
        Dim f = OpenAsset("수리자산", "", 1, code)
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        Queue(Of frmAssetRepairSave)(Sub(d) d.txtBigo.Text = "전원 불량")
        Run(Sub() f.btnDataRepairAdd.PerformClick())
        ' Use state moves from 0 to 10 on a repair request and, as checked after completion, back
        ' to 0. A lend sets it to 11 instead.
        Assert.Equal("10", Q("SELECT usestat FROM assets WHERE code={0}", code))
        ' CONCAT gives NULL when any part is NULL, so the trailing "|" passes only while enddate
        ' comes back as an empty string and not NULL.
        Assert.Equal(today & "|전원 불량|", Q("SELECT CONCAT(regdate,'|',regbigo,'|',enddate) FROM asset_repair WHERE asetcode={0}", code))
        ' Ordering by code descending with LIMIT 1 reads only the newest use-state change.
        Assert.Equal("사용>수리", Q("SELECT CONCAT(valold,'>',valnew) FROM asset_history WHERE asetcode={0} AND histtype='사용상태 변경' ORDER BY code DESC LIMIT 1", code))
        Assert.Equal("수리", Run(Function() f.dgList.CurrentRow.Cells("usestat_name").Value))
        ' The history grid then holds a single row: this use-state change.
        Assert.Equal(1, DataRows(f.dgHistory))

        ' While in repair, a second repair and a lend are refused.
        Run(Sub()
                ' Both refusals are clicked in one Run. The lend button is pressed after switching
                ' to tab 2, and tab 1 is selected again so the later clicks on dgRepair find the
                ' repair tab showing.
                f.btnDataRepairAdd.PerformClick()
                f.tabDetails.SelectedIndex = 2
                f.btnDataLendAdd.PerformClick()
                f.tabDetails.SelectedIndex = 1
            End Sub)
        ' Two message boxes are expected, one per refused button and in click order, and neither
        ' refusal may add a row (checked below).
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("자산의 사용상태가 [사용]인 경우만 수리요청이", Messages(0))
        Assert.StartsWith("자산의 사용상태가 [사용]인 경우만 대여가", Messages(1))
        Assert.Equal("1", Q("SELECT COUNT(*) FROM asset_repair WHERE asetcode={0}", code))
        Assert.Equal("0", Q("SELECT COUNT(*) FROM asset_lend WHERE asetcode={0}", code))

        Queue(Of frmAssetRepairSave)(Sub(d) d.txtBigo.Text = "전원부 교체")
        ClickOnRow(f.dgRepair, f.btnDataRepairEdit)
        Assert.Equal("전원부 교체", Q("SELECT regbigo FROM asset_repair WHERE asetcode={0}", code))
        ' Editing the request changes only its note. The use state stays at 10 until the repair is
        ' completed.
        Assert.Equal("10", Q("SELECT usestat FROM assets WHERE code={0}", code))

        Queue(Of frmAssetRepairSave)(Sub(d)
                                          d.txtEndBigo.Text = "교체 완료"
                                          d.txtAmount.Text = "55000"
                                      End Sub)
        ClickOnRow(f.dgRepair, f.btnDataRepairEnd)
        ' Completion stamps today's date as enddate and stores the end note and the amount typed
        ' in the dialog.
        Assert.Equal(today & "|교체 완료|55000", Q("SELECT CONCAT(enddate,'|',endbigo,'|',amount) FROM asset_repair WHERE asetcode={0}", code))
        Assert.Equal("0", Q("SELECT usestat FROM assets WHERE code={0}", code))
        Assert.Equal("수리>사용", Q("SELECT CONCAT(valold,'>',valnew) FROM asset_history WHERE asetcode={0} ORDER BY code DESC LIMIT 1", code))
        ' The repair grid is refreshed after completion, so its end-date cell already shows today.
        Assert.Equal(today, Run(Function() f.dgRepair.Rows(0).Cells("r_enddate").Value))

        ' Deleting removes the row from both the table and the grid.
        ClickOnRow(f.dgRepair, f.btnDataRepairDel)
        Assert.Equal("0", Q("SELECT COUNT(*) FROM asset_repair WHERE asetcode={0}", code))
        Assert.Equal(0, DataRows(f.dgRepair))
        ' The screen is closed so the next test opens a fresh one.
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub LendRegisterEditReturnDelete()
        Dim code As String = Nothing
        Dim f = OpenAsset("대여자산", "", 2, code)
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        ' Saving with neither borrower nor company is refused; the dialog stays open.
        OnDialog(Of frmAssetLendSave)(Sub(d)
                                          ' The first save, with neither borrower nor company
                                          ' filled in, must leave the dialog open; the handler
                                          ' then fills the borrower and saves again.
                                          d.btnSave.PerformClick()
                                          Assert.True(d.Visible)
                                          ' A search that finds exactly one user fills the box at
                                          ' once; the row below records that user as usercode
                                          ' 000000.
                                          d.fbUser.txtFind.Text = "관리자" : d.fbUser.btnFind.PerformClick() ' a unique match is picked at once
                                          d.txtBigo.Text = "출장용"
                                          d.btnSave.PerformClick()
                                      End Sub)
        Run(Sub() f.btnDataLendAdd.PerformClick())
        ' Messages(0) is the refusal raised by the first, empty save.
        Assert.Equal("대여자 또는 대여업체 입력", Messages(0))
        ' 11 is the lent state. It returns to 0 when the lend is ended.
        Assert.Equal("11", Q("SELECT usestat FROM assets WHERE code={0}", code))
        Assert.Equal(today & "|000000|출장용|", Q("SELECT CONCAT(regdate,'|',usercode,'|',regbigo,'|',enddate) FROM asset_lend WHERE asetcode={0}", code))
        Assert.Equal("사용>대여", Q("SELECT CONCAT(valold,'>',valnew) FROM asset_history WHERE asetcode={0} ORDER BY code DESC LIMIT 1", code))
        Assert.Equal("관리자", Run(Function() f.dgLend.Rows(0).Cells("l_username").Value))

        ' While lent, a second lend and a repair are refused.
        Run(Sub()
                ' As in the repair test, the second lend and then a repair (after switching to tab
                ' 1) must both be refused, adding Messages(1) and Messages(2).
                f.btnDataLendAdd.PerformClick()
                f.tabDetails.SelectedIndex = 1
                f.btnDataRepairAdd.PerformClick()
                f.tabDetails.SelectedIndex = 2
            End Sub)
        Assert.StartsWith("자산의 사용상태가 [사용]인 경우만 대여가", Messages(1))
        Assert.StartsWith("자산의 사용상태가 [사용]인 경우만 수리요청이", Messages(2))
        Assert.Equal("1", Q("SELECT COUNT(*) FROM asset_lend WHERE asetcode={0}", code))
        Assert.Equal("0", Q("SELECT COUNT(*) FROM asset_repair WHERE asetcode={0}", code))

        Queue(Of frmAssetLendSave)(Sub(d) d.txtBigo.Text = "장기 출장")
        ClickOnRow(f.dgLend, f.btnDataLendEdit)
        ' Editing the note keeps the borrower code unchanged.
        Assert.Equal("000000|장기 출장", Q("SELECT CONCAT(usercode,'|',regbigo) FROM asset_lend WHERE asetcode={0}", code))

        Queue(Of frmAssetLendSave)(Sub(d) d.txtEndBigo.Text = "이상 없음")
        ClickOnRow(f.dgLend, f.btnDataLendEnd)
        ' Ending the lend stamps today's date as enddate, stores the end note and sets use state 0
        ' again.
        Assert.Equal(today & "|이상 없음", Q("SELECT CONCAT(enddate,'|',endbigo) FROM asset_lend WHERE asetcode={0}", code))
        Assert.Equal("0", Q("SELECT usestat FROM assets WHERE code={0}", code))
        Assert.Equal("대여>사용", Q("SELECT CONCAT(valold,'>',valnew) FROM asset_history WHERE asetcode={0} ORDER BY code DESC LIMIT 1", code))
        ' The asset list's current row is refreshed to show the use state "사용".
        Assert.Equal("사용", Run(Function() f.dgList.CurrentRow.Cells("usestat_name").Value))

        ClickOnRow(f.dgLend, f.btnDataLendDel)
        Assert.Equal("0", Q("SELECT COUNT(*) FROM asset_lend WHERE asetcode={0}", code))
        Assert.Equal(0, DataRows(f.dgLend))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub MemoAddEditDelete()
        Dim code As String = Nothing
        Dim f = OpenAsset("메모자산", "", 3, code)
        Queue(Of frmAssetMemoSave)(Sub(d) d.txtBigo.Text = "점검 예정")
        Run(Sub() f.btnDataMemoAdd.PerformClick())
        ' The memo records today's date, its text and the registering user's code 000000, the same
        ' code the lend test stores for the user found by name.
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd") & "|점검 예정|000000", Q("SELECT CONCAT(regdate,'|',bigo,'|',reg_ucode) FROM asset_memo WHERE asetcode={0}", code))
        Assert.Equal("점검 예정", Run(Function() f.dgMemo.Rows(0).Cells("m_bigo").Value))

        Queue(Of frmAssetMemoSave)(Sub(d) d.txtBigo.Text = "점검 완료")
        ClickOnRow(f.dgMemo, f.btnDataMemoEdit)
        Assert.Equal("점검 완료", Q("SELECT bigo FROM asset_memo WHERE asetcode={0}", code))
        Assert.Equal("점검 완료", Run(Function() f.dgMemo.Rows(0).Cells("m_bigo").Value))

        ' Deleting the memo empties both the asset_memo rows for this asset and the memo grid.
        ClickOnRow(f.dgMemo, f.btnDataMemoDel)
        Assert.Equal("0", Q("SELECT COUNT(*) FROM asset_memo WHERE asetcode={0}", code))
        Assert.Equal(0, DataRows(f.dgMemo))
        Run(Sub() f.Close())
    End Sub
End Class
