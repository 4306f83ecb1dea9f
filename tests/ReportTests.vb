' Reports, asset card, charts, cross-tab count and depreciation (jobs.md sections 4-7 and 14).

Public Class ReportTests
    ''' <summary>Adds a first-level code under the kind's root and named second-level children; returns the first-level code.</summary>
    Private Shared Function Tree(kind As String, n As Integer, ParamArray names() As String) As String
        ' Builds a first-level code: Tree("I", 701) gives "I701000000", whose parent is the kind's
        ' root "I000000000". INSERT IGNORE leaves an existing row untouched, so a rerun reuses the
        ' same codes and keeps their first names.
        Dim top = kind & n.ToString("000") & "000000"
        Exec($"INSERT IGNORE INTO codetree (code, cdname, pcode, lv) VALUES ('{top}','{kind}{n}','{kind}000000000',1)")
        For i = 1 To names.Length
            ' Children are numbered from 1 by position in names, so names(0) becomes Child(top,
            ' 1), e.g. "I701001000".
            Exec($"INSERT IGNORE INTO codetree (code, cdname, pcode, lv) VALUES ('{Child(top, i)}','{names(i - 1)}','{top}',2)")
        Next
        ' Only item trees clear old assets. Every asset these tests insert carries an item from
        ' its own tree, so removing assets whose item starts with e.g. "I701" leaves each grid
        ' seeing only the current run's rows.
        If kind = "I" Then Exec($"DELETE FROM assets WHERE itemcode LIKE '{top.Substring(0, 4)}%'")
        Return top
    End Function

    Private Shared Function Child(top As String, i As Integer) As String
        ' Takes the first four characters (kind and number), adds the child index in three digits,
        ' then "000". Child("I701000000", 2) is "I701002000"; with a first-level code this keeps
        ' the code ten characters long.
        Return top.Substring(0, 4) & i.ToString("000") & "000"
    End Function

    ''' <summary>Inserts an asset; more = extra "column=value" assignments. Returns its code.</summary>
    Private Shared Function Asset(name As String, item As String, zone As String, dept As String, buydate As String, amount As Double, Optional more As String = "") As Integer
        ' The insert and GetInsertID run one after the other inside the same Run call, so the ID
        ' read back is that of this insert.
        Dim id = Run(Function()
                         gDB.ExecuteNonQuery($"INSERT INTO assets (assetname, itemcode, zonecode, deptcode, buydate, buyamount) VALUES ('{name}','{item}','{zone}','{dept}','{buydate}',{amount})")
                         Return CInt(gDB.GetInsertID())
                     End Function)
        ' Columns the INSERT does not list (barcode, use state, depreciation fields, end date) are
        ' set by a second statement on the new code. The text of more goes into the SQL as
        ' written.
        If more <> "" Then Exec($"UPDATE assets SET {more} WHERE code={id}")
        Return id
    End Function

    <Fact>
    Public Sub AssetReportTabsListInsertedRows()
        EnsureLogin()
        ' Each test uses its own tree number (701 here), so its codes and Tree's asset cleanup
        ' stay apart from the other tests' rows.
        Dim i = Tree("I", 701, "노트북"), z = Tree("Z", 701), d = Tree("D", 701)
        ' A barcode unique to this run (ticks modulo 100,000,000) narrows every tab of the report
        ' to the one asset inserted below.
        Dim bc = "RPT" & (DateTime.Now.Ticks Mod 100000000)
        Dim a = Asset("보고서자산", Child(i, 1), z, d, "2021-05-01", 1234567, $"bcode='{bc}', usestat=10")
        ' The second history row has hidden=1, and the report is expected to leave it out: the
        ' history tab lists only "본관".
        Exec($"INSERT INTO asset_history (asetcode, histtype, valnew, hidden) VALUES ({a},'위치 변경','본관',0),({a},'위치 변경','숨김',1)")
        ' Two repairs, of 50,000 and 200,000. The filter set below, "100,000~", is a lower bound
        ' of 100,000 as GetNumberWhere reads it, so only the 200,000 row, "배터리", should remain.
        Exec($"INSERT INTO asset_repair (asetcode, regdate, regbigo, amount) VALUES ({a},'2021-06-01','화면',50000),({a},'2021-07-01','배터리',200000)")
        Exec($"INSERT INTO asset_lend (asetcode, regdate, regbigo) VALUES ({a},'2021-08-01','출장')")
        Exec($"INSERT INTO asset_memo (asetcode, regdate, bigo) VALUES ({a},'2021-09-01','점검 완료')")
        Dim f = OpenScreen(Of frmAssetRpt)(Main.mnuAssetRpt)
        Dim seen = Run(Function()
                           f.txtBarcode.Text = bc
                           f.cmbRepairBigo.SelectedIndex = 2 : f.txtRepairFind.Text = "100,000~"
                           ' Tab t, grids(t) and cols(t) line up: list, history, repair, lend and
                           ' memo. Each tab is queried anew after it is selected.
                           Dim cols = {"usestat", "h_h_valnew", "r_r_regbigo", "l_l_regbigo", "m_m_bigo"}
                           Dim grids = {f.dgList, f.dgHistory, f.dgRepair, f.dgLend, f.dgMemo}
                           Dim r As New List(Of String)
                           For t = 0 To 4
                               f.tabMain.SelectedIndex = t
                               f.btnQuery.PerformClick()
                               ' Each tab's rows are joined with commas, so an extra or missing
                               ' row changes the string compared at the end.
                               r.Add(String.Join(",", grids(t).Rows.Cast(Of DataGridViewRow).Select(Function(x) Convert.ToString(x.Cells(cols(t)).Value))))
                           Next
                           ' Read after the last tab's query; it is expected to show the one
                           ' asset's buy amount with thousands separators, "1,234,567".
                           r.Add(f.lblTotal.Text)
                           f.Close()
                           Return r
                       End Function)
        ' usestat 10 is expected to appear as "수리" in the list tab.
        Assert.Equal({"수리", "본관", "배터리", "출장", "점검 완료", "1,234,567"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub AssetCardPreviewDrawsTheCurrentAsset()
        EnsureLogin()
        Dim i = Tree("I", 702, "모니터"), z = Tree("Z", 702), d = Tree("D", 702)
        ' Two assets bought a day apart in 1991, a year no other test here uses, so the buy-date
        ' range below returns exactly these two rows.
        Asset("카드1", Child(i, 1), z, d, "1991-02-01", 300000)
        Dim a2 = Asset("카드2", Child(i, 1), z, d, "1991-02-02", 400000)
        ' Only the second asset gets a picture, a 37×23 bitmap, so the picture size checked below
        ' tells which asset the card drew.
        Run(Sub() gDB.BlobUpdate("assets", "img1", "code=" & a2, New Bitmap(37, 23)))
        Dim f = OpenScreen(Of frmAssetCard)(Main.mnuAssetCard)
        Dim pages = 0
        Run(Sub()
                ' Counts PrintPage calls, which the preview raises while it renders. pages > 0
                ' shows the card was actually drawn.
                AddHandler f.PrintDocument1.PrintPage, Sub() pages += 1
                f.chkBuyTerm.Checked = True : f.dtpBuyDate1.Value = #2/1/1991# : f.dtpBuyDate2.Value = #2/2/1991#
                f.btnQuery.PerformClick()
                Assert.Equal(2, f.dgList.RowCount)
                ' Row 1 is made current, and the double-click args also point at row 1 (column 2),
                ' so the card opened is the second row's.
                f.dgList.CurrentCell = f.dgList("assetname", 1)
                Raise(f.dgList, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 1))
                ' Refresh followed by Pump lets the preview render, with its PrintPage calls,
                ' before the counter and picture are checked.
                f.PrintPreviewControl1.Refresh()
                Pump()
                Assert.True(pages > 0)
                ' 37×23 is the stored image's size, which shows the second asset's picture was
                ' loaded into pic1.
                Assert.Equal(New Size(37, 23), f.pic1.Image.Size)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AssetCardPrintsToThePrinter()
        EnsureLogin()
        Dim i = Tree("I", 703, "모니터"), z = Tree("Z", 703), d = Tree("D", 703)
        Asset("인쇄1", Child(i, 1), z, d, "1992-03-01", 100000)
        Asset("인쇄2", Child(i, 1), z, d, "1992-03-02", 200000)
        ' The printer stand-in is CUPS-PDF: each job becomes a file in ~/PDF.
        Dim pdf = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Gives 0 while the output folder does not exist yet. Only the difference from the count
        ' before is checked, so files left by earlier runs do not matter.
        Dim count = Function() If(IO.Directory.Exists(pdf), IO.Directory.GetFiles(pdf, "*.pdf").Length, 0)
        Dim before = count()
        Dim f = OpenScreen(Of frmAssetCard)(Main.mnuAssetCard)
        Run(Sub()
                f.chkBuyTerm.Checked = True : f.dtpBuyDate1.Value = #3/1/1992# : f.dtpBuyDate2.Value = #3/2/1992#
                f.btnQuery.PerformClick()
                ' F7 on the form and then the print button with chkAll ticked each start printing,
                ' one for the current card and one for the two listed rows.
                Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F7))
                f.chkAll.Checked = True
                f.btnPrint.PerformClick()
                ' The preview still draws after printing.
                Dim pages = 0
                ' The handler is added only now, so pages counts the preview rendered after
                ' printing, not the printed pages.
                AddHandler f.PrintDocument1.PrintPage, Sub() pages += 1
                Raise(f.dgList, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 1))
                f.PrintPreviewControl1.Refresh()
                Pump()
                Assert.True(pages > 0)
                f.Close()
            End Sub)
        ' Two confirmations were asked: the plain one for F7 and the one naming the 2 selected
        ' rows.
        Assert.Equal({"정말 인쇄할까요?", "선택된 2건을 정말 인쇄할까요?"}, Messages)
        Dim sw = Stopwatch.StartNew()
        ' Three new files are expected: one job from F7 and one for each of the two selected rows.
        ' Jobs become files some time after the call returns, so the count is polled every 200 ms
        ' for up to 30 seconds before the exact check.
        While count() < before + 3 AndAlso sw.ElapsedMilliseconds < 30000
            Threading.Thread.Sleep(200)
        End While
        Assert.Equal(before + 3, count())
    End Sub

    <Fact>
    Public Sub AssetGraphDrawsCurvesPerAxis()
        EnsureLogin()
        ' 그래프1 is PC, 본관, 총무 at 1,000,000. 그래프2 is PC, 별관, 총무 at 3,000,000. 그래프3 is 프린터, 본관, 영업 at
        ' 2,000,000.
        Dim i = Tree("I", 704, "PC", "프린터"), z = Tree("Z", 704, "본관", "별관"), d = Tree("D", 704, "총무", "영업")
        Asset("그래프1", Child(i, 1), Child(z, 1), Child(d, 1), "2020-01-01", 1000000)
        Asset("그래프2", Child(i, 1), Child(z, 2), Child(d, 1), "2020-01-01", 3000000)
        Asset("그래프3", Child(i, 2), Child(z, 1), Child(d, 2), "2020-01-01", 2000000)
        Dim f = OpenScreen(Of frmAssetGraph)(Main.mnuAssetGraph)
        Dim seen = Run(Function()
                           ' draw picks the X-axis kind and the comparison kind by their radio
                           ' buttons, narrows each to a code with FindName, picks the graph type
                           ' and queries. It returns the X labels, the bar type, and each curve's
                           ' type, label and Y values, e.g. "PC,프린터 Cluster LineItem:본관=1/1 …".
                           Dim draw = Function(x As RadioButton, xCode As String, c As RadioButton, cCode As String, type As Integer) As String
                                          x.Checked = True : c.Checked = True
                                          f.fbItemX.FindName(xCode) : f.fbItemC.FindName(cCode)
                                          f.cmbGraphType.SelectedIndex = type
                                          f.btnQuery.PerformClick()
                                          Dim p = f.zg1.GraphPane
                                          Return String.Join(",", p.XAxis.Scale.TextLabels) & " " & p.BarSettings.Type.ToString() & " " &
                                              String.Join(" ", p.CurveList.Select(Function(cv) cv.GetType().Name & ":" & cv.Label.Text & "=" &
                                                  String.Join("/", Enumerable.Range(0, cv.Points.Count).Select(Function(k) cv.Points(k).Y))))
                                      End Function
                           Dim r As New List(Of String)
                           ' First pass, before the value mode is touched, counts assets. PC has
                           ' one in 본관 and one in 별관, and 프린터 one in 본관, so 본관=1/1 and 별관=1/0;
                           ' type 0 draws lines.
                           r.Add(draw(f.optItemX, i, f.optZoneC, z, 0))
                           ' Sum mode with unit index 0 is expected to give amounts in thousands.
                           ' For 총무, 본관 has 1,000,000 → 1000 and 별관 3,000,000 → 3000; 영업 has 2000
                           ' in 본관 only.
                           f.optValSum.Checked = True : f.cmbValUnit.SelectedIndex = 0
                           r.Add(draw(f.optZoneX, z, f.optDeptC, d, 1))
                           f.optValCnt.Checked = True
                           ' Count mode again with type 2, stacked bars: 총무 holds both PC assets
                           ' (2/0) and 영업 the one printer (0/1).
                           r.Add(draw(f.optDeptX, d, f.optItemC, i, 2))
                           ' X axis and comparison set to the same kind: this query is expected to
                           ' be refused with the single message checked below.
                           f.optItemX.Checked = True : f.optItemC.Checked = True
                           f.btnQuery.PerformClick()
                           f.Close()
                           Return r
                       End Function)
        Assert.Equal({"PC,프린터 Cluster LineItem:본관=1/1 LineItem:별관=1/0",
                      "본관,별관 Cluster BarItem:총무=1000/3000 BarItem:영업=2000/0",
                      "총무,영업 Stack BarItem:PC=2/0 BarItem:프린터=0/1"}, seen.ToArray())
        Assert.Equal({"[X축 구분]과 [비교 대상]이 동일합니다."}, Messages)
    End Sub

    <Fact>
    Public Sub AssetSumCountsItemsPerZone()
        EnsureLogin()
        Dim i = Tree("I", 705, "PC", "프린터"), z = Tree("Z", 705, "본관", "별관"), d = Tree("D", 705)
        Dim y = Now.Year
        ' Child(z, 1) is "Z705001000"; its first seven characters plus "001" give "Z705001001", a
        ' level-3 code under 본관.
        Dim room = Child(z, 1).Substring(0, 7) & "001" ' a level-3 zone with no children
        Exec($"INSERT IGNORE INTO codetree (code, cdname, pcode, lv) VALUES ('{room}','회의실','{Child(z, 1)}',3)")
        ' Only 집계1 to 집계3 show in the expected counts. 집계4 ended at the close of last year and 집계5
        ' is bought next year; counting either would change 별관's 프린터 or 본관's PC.
        Asset("집계1", Child(i, 1), room, d, $"{y}-01-05", 0)
        Asset("집계2", Child(i, 1), Child(z, 2), d, $"{y}-01-05", 0)
        Asset("집계3", Child(i, 2), Child(z, 1), d, $"{y - 1}-03-01", 0)
        Asset("집계4", Child(i, 2), Child(z, 2), d, $"{y - 1}-03-01", 0, $"enddate='{y - 1}-12-31'")
        Asset("집계5", Child(i, 1), Child(z, 1), d, $"{y + 1}-01-01", 0)
        Dim f = OpenScreen(Of frmAssetSum)(Main.mnuAssetSum)
        Dim grid = Run(Function()
                           f.cmbSumType.SelectedIndex = 0
                           Dim r As New List(Of String)
                           ' A leaf item counts in a column of its own, a leaf zone in a row of its own.
                           For Each pick In {({i, z}), ({Child(i, 1), z}), ({i, room})}
                               f.fbItem.FindName(pick(0)) : f.fbZoneDept.FindName(pick(1))
                               ' Pick 1 counts 집계1 (in 회의실) under 본관 beside 집계3. Pick 2 keeps only
                               ' the PC column, so 본관 and 별관 each hold 1. Pick 3 shows the room
                               ' alone with 집계1.
                               f.btnQuery.PerformClick()
                               ' The first column is skipped in both headers and rows; what is
                               ' compared starts at the name column.
                               r.Add(String.Join(",", f.dgList.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) c.HeaderText)))
                               r.AddRange(f.dgList.Rows.Cast(Of DataGridViewRow).Select(Function(row) String.Join(",", row.Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) c.Value))))
                           Next
                           f.Close()
                           Return r
                       End Function)
        Assert.Equal({"분류명,PC,프린터,분류계", "본관,1,1,2", "별관,1,0,1", "합계,2,1,3",
                      "분류명,PC,분류계", "본관,1,1", "별관,1,1", "합계,2,2",
                      "분류명,PC,프린터,분류계", "회의실,1,0,1", "합계,1,0,1"}, grid.ToArray())
    End Sub

    <Fact>
    Public Sub DepreciationAccountsAddEditAndGuardedDelete()
        EnsureLogin()
        ' A name unique to this run (ticks modulo 1,000,000) lets the lookups by cdname find only
        ' this run's account.
        Dim nm = "계정" & (DateTime.Now.Ticks Mod 1000000)
        Dim f = OpenScreen(Of frmDepreCodeMast)(Main.mnuDepreCode)
        ' The handler is set before the add button opens the dialog; it fills the form and saves.
        OnDialog(Of frmDepreCodeSave)(Sub(s)
                                          s.txtName.Text = nm : s.optType1.Checked = True : s.ntxYears.Text = "4" : s.optRoundDown.Checked = True : s.txtBigo.Text = "비품"
                                          s.btnSave.PerformClick()
                                      End Sub)
        Run(Sub() f.btnDataAdd.PerformClick())
        Dim code = Scalar($"SELECT code FROM depre_codes WHERE cdname='{nm}'")
        Dim row = Function() Scalar($"SELECT CONCAT_WS(',', cdname, dep_type, dep_years, dec_round, bigo) FROM depre_codes WHERE code={code}")
        ' optType1 is stored as dep_type 1, the 4 years as dep_years, and optRoundDown as
        ' dec_round 2.
        Assert.Equal($"{nm},1,4,2,비품", row())
        ' edit sets the dialog handler, then makes current the grid row holding this account's
        ' code and presses edit, so onForm runs on that account's form.
        Dim edit = Sub(onForm As Action(Of frmDepreCodeSave))
                       OnDialog(onForm)
                       Run(Sub()
                               f.dgList.CurrentCell = f.dgList.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("code").Value.ToString = code).Cells("cdname")
                               f.btnDataEdit.PerformClick()
                           End Sub)
                   End Sub
        Dim loaded = ""
        edit(Sub(s)
                 loaded = $"{s.txtName.Text},{s.optType1.Checked},{s.ntxYears.Text},{s.optRoundDown.Checked},{s.txtBigo.Text}"
                 s.txtName.Text = nm & "B" : s.optType0.Checked = True : s.ntxYears.Text = "8"
                 s.btnSave.PerformClick()
             End Sub)
        ' The edit form is expected to open with the saved values. After saving, type 0 and 8
        ' years are stored, rounding and note keep 2 and 비품, and the grid's current row shows the
        ' new name.
        Assert.Equal($"{nm},True,4,True,비품", loaded)
        Assert.Equal($"{nm}B,0,8,2,비품", row())
        Assert.Equal(nm & "B", Run(Function() f.dgList.CurrentRow.Cells("cdname").Value.ToString))
        ' Once an asset uses the account its method is locked and it cannot be deleted.
        Dim i = Tree("I", 706), z = Tree("Z", 706), d = Tree("D", 706)
        ' dep_code links the asset to the account. The first-level item code i is used directly,
        ' not a child.
        Dim a = Asset("계정자산", i, z, d, "2020-01-01", 0, $"dep_code={code}")
        Dim locked = False
        edit(Sub(s)
                 locked = Not s.pnlType.Enabled
                 s.btnClose.PerformClick()
             End Sub)
        Run(Sub() f.btnDataDel.PerformClick())
        Assert.True(locked)
        Assert.Equal(nm & "B", Scalar($"SELECT cdname FROM depre_codes WHERE code={code}"))
        ' With the asset unlinked (dep_code 0), the same delete goes through and the row leaves
        ' both the grid and the table.
        Exec($"UPDATE assets SET dep_code=0 WHERE code={a}")
        Dim left = Run(Function()
                           f.btnDataDel.PerformClick()
                           Dim n = f.dgList.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells("code").Value.ToString = code)
                           f.Close()
                           Return n
                       End Function)
        Assert.Equal(0, left)
        Assert.Equal("0", Scalar($"SELECT COUNT(*) FROM depre_codes WHERE code={code}"))
        ' In order: the locked-fields notice from the edit, the delete confirmation and its
        ' refusal, then the second confirmation.
        Assert.Equal({"감가상각관리에서 사용중인 계정이므로 일부 항목은 수정할 수 없습니다.",
                      $"『{nm}B』 을(를) 정말로 삭제 하시겠습니까?", "해당 데이터가 「고정자산」에서 사용중이기 때문에 삭제할 수 없습니다.",
                      $"『{nm}B』 을(를) 정말로 삭제 하시겠습니까?"}, Messages)
    End Sub

    <Fact>
    Public Sub DepreciationSettingsAssignRecalcAndSave()
        EnsureLogin()
        Dim i = Tree("I", 707), z = Tree("Z", 707), d = Tree("D", 707)
        ' REPLACE keeps the two accounts fixed across reruns: 7070 declining balance (dep_type 1)
        ' over 5 years, 7071 straight-line (0) over 4.
        Exec("REPLACE INTO depre_codes (code, cdname, dep_type, dep_years, dec_round) VALUES (7070,'정률7070',1,5,0),(7071,'정액7071',0,4,0)")
        ' a1 starts with no account. The grid edits below take rows 0 and 2 to be a1 and a3, in
        ' insert order.
        Dim a1 = Asset("상각1", i, z, d, "2020-01-01", 1000000)
        ' Bought for 800,000 but its yearly amount still follows an older price.
        Dim a2 = Asset("상각2", i, z, d, "2020-01-01", 800000, "dep_code=7071, dep_years=4, dep_amt=100000")
        ' Its life is set to zero below: nothing can be derived, and the edits after it still count.
        Dim a3 = Asset("상각3", i, z, d, "2020-01-01", 600000, "dep_code=7071, dep_years=4, dep_amt=150000")
        Dim f = OpenScreen(Of frmDepreMast)(Main.mnuDepreManage)
        Dim shown = Run(Function()
                            f.fbItem.FindName(i)
                            f.btnQuery.PerformClick()
                            f.dgList.Refresh()
                            ' Picking 7070 in row 0's combo and committing the selection fills the
                            ' row from the account: 정률법, 5 years, residual 50,000 (5% of
                            ' 1,000,000) and rate 0.451.
                            f.dgList.CurrentCell = f.dgList("dep_code", 0)
                            f.dgList.BeginEdit(True)
                            Dim cb = CType(f.dgList.EditingControl, ComboBox)
                            cb.SelectedValue = 7070
                            Raise(cb, "OnSelectionChangeCommitted", EventArgs.Empty)
                            f.dgList.EndEdit()
                            Dim r = f.dgList.Rows(0)
                            Dim s1 = $"{r.Cells("dep_type_text").Value},{r.Cells("dep_years").Value},{r.Cells("dep_last").Value},{r.Cells("dep_rate").Value}"
                            ' Row 2 (a3) gets a life of 0 and row 0 (a1) a life of 4, after which
                            ' a1's rate is expected as 0.527. Both expected rates fit 1 −
                            ' 0.05^(1/years) to three places: 0.451 for 5 years and 0.527 for 4.
                            For Each edit In {(row:=2, text:="0"), (row:=0, text:="4")}
                                f.dgList.CurrentCell = f.dgList("dep_years", edit.row)
                                f.dgList.BeginEdit(True)
                                f.dgList.EditingControl.Text = edit.text
                                f.dgList.EndEdit()
                            Next
                            ' Recalc then save. a2's yearly 100,000 becomes 800,000 / 4 = 200,000,
                            ' the one mismatch the last message reports. a3 keeps its 150,000 with
                            ' rate and residual 0.
                            f.btnReCalc.PerformClick()
                            f.btnSave.PerformClick()
                            f.Close()
                            Return s1
                        End Function)
        Assert.Equal("정률법,5,50000,0.451", shown)
        Assert.Equal("7070,4,50000,0.527,0", Scalar($"SELECT CONCAT_WS(',', dep_code, dep_years, dep_last, dep_rate, dep_amt) FROM assets WHERE code={a1}"))
        Assert.Equal("7071,4,0,0,200000", Scalar($"SELECT CONCAT_WS(',', dep_code, dep_years, dep_last, dep_rate, dep_amt) FROM assets WHERE code={a2}"))
        Assert.Equal("7071,0,0,0,150000", Scalar($"SELECT CONCAT_WS(',', dep_code, dep_years, dep_last, dep_rate, dep_amt) FROM assets WHERE code={a3}"))
        Assert.Contains("총 1건의 불일치 정보가 발견되었으며, 그 중 1건이 수정되었습니다.", Messages.Last())
    End Sub

    ''' <summary>Assets for the June statements of this year: no account, straight-line, bought after June, declining balance, left out.</summary>
    Private Shared Function DepreAssets(n As Integer) As String
        Dim i = Tree("I", n), z = Tree("Z", n), d = Tree("D", n)
        ' Account codes follow n: for 708 they are 7080 straight-line and 7081 declining balance,
        ' both over 5 years. The summary test's 709 gives the names 정액7090 and 정률7091.
        Dim y = Now.Year, sl = n * 10, db = n * 10 + 1
        ' The fiscal year starts in January, so the June statements cover 1 January to 30 June of
        ' this year.
        Run(Sub() SetOptionValue("AcntStartMon", "1"))
        Exec($"REPLACE INTO depre_codes (code, cdname, dep_type, dep_years) VALUES ({sl},'정액{sl}',0,5),({db},'정률{db}',1,5)")
        Asset("무계정", i, z, d, $"{y - 1}-01-10", 500000)
        Asset("정액", i, z, d, $"{y - 1}-01-10", 1200000, $"dep_code={sl}, dep_years=5, dep_amt=240000")
        Asset("신규", i, z, d, $"{y}-08-01", 1200000, $"dep_code={sl}, dep_years=5, dep_amt=240000")
        ' Bought in March two years back at 1,200,000, with rate 0.451 and residual 60,000; its
        ' figures are traced in DepreciationStatementPerAsset.
        Asset("정률", i, z, d, $"{y - 2}-03-10", 1200000, $"dep_code={db}, dep_years=5, dep_last=60000, dep_rate=0.451")
        ' dep_skip=1: this asset has no row in either statement.
        Asset("제외", i, z, d, $"{y - 1}-01-10", 900000, $"dep_code={sl}, dep_years=5, dep_amt=180000, dep_skip=1")
        Return i
    End Function

    ''' <summary>
    ''' Columns read from both statements: depreciation before the period, in it, and in total, then
    ''' book value before and after. For the straight-line asset, 960,000 = 1,200,000 − 240,000.
    ''' </summary>
    Private Shared ReadOnly Figures As String() = {"dep_base", "dep_in", "dep_tot", "dep_jangbu_base", "dep_jangbu_tot"}

    <Fact>
    Public Sub DepreciationStatementPerAsset()
        EnsureLogin()
        Dim i = DepreAssets(708)
        Dim f = OpenScreen(Of frmDepreRpt10)(Main.mnuDepreRpt10)
        Dim rows = Run(Function()
                           ' Year index 0 and month index 5 are expected to mean June of this
                           ' year, as the date label checked below shows.
                           f.fbItem.FindName(i) : f.cmbYear.SelectedIndex = 0 : f.cmbMonth.SelectedIndex = 5
                           f.btnQuery.PerformClick()
                           Dim r = f.dgList.Rows.Cast(Of DataGridViewRow).Select(Function(x) x.Cells("assetname").Value & ":" & String.Join(",", Figures.Select(Function(c) x.Cells(c).Value))).ToList()
                           r.Add(f.lblDateDesc.Text)
                           f.Close()
                           Return r
                       End Function)
        ' Straight-line: 240,000 before this year, half of it (120,000) for January to June, book
        ' value 960,000 then 840,000. Declining: 1,200,000 × 0.451 × 10/12 = 451,000 in the first
        ' year and 749,000 × 0.451 ≈ 337,799 in the next, so 788,799 before. This half-year is
        ' 411,201 × 0.451 / 2 ≈ 92,726. The new asset's cells are empty.
        Assert.Equal({"무계정:0,0,0,0,0", "정액:240000,120000,360000,960000,840000", "신규:,,,,", "정률:788799,92726,881525,411201,318475",
                      $"({Now.Year}년 01월 01일 ~ {Now.Year}년 06월 30일)"}, rows.ToArray())
    End Sub

    <Fact>
    Public Sub DepreciationSummaryPerAccount()
        EnsureLogin()
        Dim i = DepreAssets(709)
        Dim f = OpenScreen(Of frmDepreRpt20)(Main.mnuDepreRpt20)
        Dim rows = Run(Function()
                           f.fbItem.FindName(i) : f.cmbYear.SelectedIndex = 0 : f.cmbMonth.SelectedIndex = 5
                           f.btnQuery.PerformClick()
                           Dim r = f.dgList.Rows.Cast(Of DataGridViewRow).Select(Function(x) x.Cells("dep_name").Value & ":" & String.Join(",", Figures.Select(Function(c) x.Cells(c).Value))).ToList()
                           f.Close()
                           Return r
                       End Function)
        ' One row per account, with assets that have none under an empty name. 총합계 adds the
        ' accounts, e.g. 240,000 + 788,799 = 1,028,799; the new asset adds nothing, not even its
        ' 1,200,000 to book value.
        Assert.Equal({":0,0,0,0,0", "정액7090:240000,120000,360000,960000,840000", "정률7091:788799,92726,881525,411201,318475",
                      "총합계:1028799,212726,1241525,1371201,1158475"}, rows.ToArray())
    End Sub

    <Fact>
    Public Sub CalcDepreRules()
        EnsureLogin()
        ' Both functions return the depreciation accumulated up to the given date and put this
        ' year's part in yIn.
        Run(Sub() SetOptionValue("AcntStartMon", "1"))
        Dim yIn As Decimal
        ' Straight-line, bought in March: the first year takes 10 months, the 60th month the rest.
        Assert.Equal(2333328D, CalcDepre0(5000000, 0, 5, #3/15/2020#, 1000000, #6/30/2022#, yIn)) : Assert.Equal(499998D, yIn)
        ' By February 2025, month 60, all 5,000,000 is reached; that year takes 5,000,000 −
        ' (833,330 + 4 × 1,000,000) = 166,670.
        Assert.Equal(5000000D, CalcDepre0(5000000, 0, 5, #3/15/2020#, 1000000, #2/28/2025#, yIn)) : Assert.Equal(166670D, yIn)
        ' Declining balance, bought in the fiscal start month: the last year spreads the rest over its 12 months.
        Assert.Equal(929579D, CalcDepre1(1000000, 50000, 5, #1/10/2020#, 0.451, #6/30/2024#, yIn)) : Assert.Equal(20421D, yIn)
    End Sub

    <Fact>
    Public Sub CodeAndNumberFilterRules()
        EnsureLogin()
        ' The level is read from the trailing zeros: a first-level code matches on its first four
        ' characters, a second-level one on its first seven, a third-level one exactly. True turns
        ' each into its negation.
        Assert.Equal({" LIKE 'I001%'", " LIKE 'I001002%'", "='I001002003'", " NOT LIKE 'Z003%'", "<>'D001002003'"},
                     {GetItemCodeWhere("I001000000"), GetItemCodeWhere("I001002000"), GetItemCodeWhere("I001002003"), GetItemCodeWhere("Z003000000", True), GetItemCodeWhere("D001002003", True)})
        ' Commas are dropped. "a~b", "~b", "a~" and "a" give between, at most, at least and equal.
        ' Input that does not parse gives an empty clause and one message naming the field, so two
        ' bad inputs give two messages.
        Dim r = Run(Function() {"1,000~5,000", "~500", "10~", "7", "abc", "1~x"}.Select(Function(x) GetNumberWhere(x, "수리금액")).ToArray())
        Assert.Equal({" BETWEEN 1000 AND 5000", " <= 500", " >= 10", " = 7", "", ""}, r)
        Assert.Equal({"수리금액 입력형식이 잘못되었습니다.", "수리금액 입력형식이 잘못되었습니다."}, Messages)
    End Sub
End Class
