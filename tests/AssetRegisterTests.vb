' Asset register jobs (jobs.md §3, 3a, 3b): frmAssetsMast with frmAssetsSave and frmAssetsBatchEdit.
Imports System.Reflection

''' <summary>
''' xUnit creates a new instance for each test and calls Dispose after it, so tg is fresh in every
''' test and every test ends with its asset registers closed.
''' </summary>
Public Class AssetRegisterTests
    Implements IDisposable
    ''' <summary>
    ''' Six hex characters taken from a new GUID are appended to names and code names, so queries
    ''' that match by name find only this test's rows.
    ''' </summary>
    Private ReadOnly tg As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose closes every open asset register, so the next test starts without one.
        Run(Sub() Main.MdiChildren.OfType(Of frmAssetsMast).ToList().ForEach(Sub(f) f.Close()))
    End Sub

    ''' <summary>A new level-1 code under the root of kind I (item), Z (zone) or D (dept).</summary>
    Private Function NewCode(kind As String) As String
        ' The three digits after the kind letter are raised by one and zero-padded. With
        ' I003000000 the highest item code, '003' + 1 = 4, LPAD gives '004' and the result is
        ' I004000000. The root code makes the maximum at least 0, so the first new code is
        ' I001000000.
        Dim c = kind & Scalar("SELECT LPAD(IFNULL(MAX(SUBSTRING(code,2,3)),0)+1,3,'0') FROM codetree WHERE code LIKE '" & kind & "%'") & "000000"
        ' The name is the kind letter, tg and the three digits, for example "D" & tg & "004". The
        ' history assertions below rebuild department names the same way.
        Exec("INSERT INTO codetree (code,cdname,pcode,lv,sortn) VALUES ('" & c & "','" & kind & tg & c.Substring(1, 3) & "','" & kind & "000000000',1,1)")
        Return c
    End Function

    Private Function NewAsset(name As String, Optional item As String = "I000000000", Optional dept As String = "D000000000", Optional bcode As String = "") As String
        Exec("INSERT INTO assets (assetname,itemcode,deptcode,zonecode,bcode) VALUES ('" & name & tg & "','" & item & "','" & dept & "','Z000000000','" & bcode & "')")
        ' As in the detail tests, MAX(code) is the row just inserted only while no other insert
        ' runs in between.
        Return Scalar("SELECT MAX(code) FROM assets")
    End Function

    ''' <summary>Opens a fresh asset register through the menu (frmMain allows one at a time).</summary>
    Private Shared Function OpenMast() As frmAssetsMast
        Run(Sub()
                ' Open registers are closed first, because frmMain allows only one at a time.
                Main.MdiChildren.OfType(Of frmAssetsMast).ToList().ForEach(Sub(f) f.Close())
                ' The main window opens maximized on a desktop; Xvfb has no window manager to do it.
                Main.Bounds = Screen.PrimaryScreen.WorkingArea
                Pump()
            End Sub)
        ' My.Forms default instances are per thread, so the menu item is taken on the UI thread.
        Return OpenScreen(Of frmAssetsMast)(Run(Function() Main.mnuAssetManage))
    End Function

    Private Shared Function RowOf(f As frmAssetsMast, code As String) As DataGridViewRow
        ' First throws when the code is not listed. Value.ToString lets the code cell hold a
        ' number.
        Return f.dgList.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("code").Value.ToString = code)
    End Function

    Private Shared Sub Tick(f As frmAssetsMast, ParamArray codes As String())
        ' Setting colChk to 1 ticks the row, the same as a user ticking its box.
        For Each c In codes : RowOf(f, c).Cells("colChk").Value = 1 : Next
    End Sub

    ''' <summary>A user's click on a check box (CheckBox has no PerformClick).</summary>
    Private Shared Sub ClickBox(c As CheckBox)
        ' The protected OnClick is reached through reflection; it raises Click and, with AutoCheck
        ' on, toggles Checked, so the form's handler runs as for a real click.
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Handles the next dialog of type T; one left open (a refused save) is closed, so the test fails instead of hanging.</summary>
    Private Shared Sub Dialog(Of T As Form)(act As Action(Of T))
        OnDialog(Of T)(Sub(d)
                           Try
                               ' An exception thrown inside the handler is recorded in Messages,
                               ' so the test's message assertions fail and show it.
                               act(d)
                           Catch ex As Exception
                               Messages.Add(ex.ToString())
                           Finally
                               ' A dialog that is still visible after the actions (for example
                               ' after a refused save) is closed here, so the test fails instead
                               ' of hanging.
                               If d.Visible Then d.Close()
                           End Try
                       End Sub)
    End Sub

    Private Shared Function Codes(f As frmAssetsMast) As String()
        ' The codes come back in the grid's current display order, which the ordered assertions
        ' depend on.
        Return f.dgList.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("code").Value.ToString).ToArray()
    End Function

    <Fact>
    Public Sub SearchesByTreeAndFindText()
        EnsureLogin()
        Dim item = NewCode("I")
        Dim a = NewAsset("노트북", item), b = NewAsset("모니터", item)
        ' A third 노트북 under the root item is listed by a text search alone. It is left out here
        ' because the search also keeps the selected tree node as a filter.
        NewAsset("노트북")
        Dim f = OpenMast()
        Run(Sub()
                Dim node = f.tvItems.Nodes.Find(item, True).Single()
                ' The node text ends with the number of assets under it, 2 here.
                Assert.EndsWith(" (2)", node.Text)
                f.tvItems.SelectedNode = node
                Assert.Equal({a, b}, Codes(f))
                f.cmbFindKey.SelectedValue = "a.assetname"
                f.txtFind.Text = "노트북"
                f.btnQuery.PerformClick()
                Assert.Equal({a}, Codes(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddsAssetWithTreeItemAndRequiredFields()
        EnsureLogin()
        Dim item = NewCode("I"), dept = NewCode("D"), zone = NewCode("Z")
        Dim f = OpenMast()
        Dim prefilled As String = Nothing
        Dialog(Of frmAssetsSave)(Sub(d)
                                       ' The dialog opens with the item of the node selected in
                                       ' the tree, as asserted after the Run.
                                       prefilled = d.fbItem.Code
                                       d.fbItem.FindName("")
                                       ' Saving with the item cleared is refused with "품목 입력".
                                       ' After the item is set, saving with no name is refused
                                       ' with "자산명 입력".
                                       d.btnSave.PerformClick()
                                       d.fbItem.FindName(item)
                                       d.btnSave.PerformClick()
                                       d.txtName.Text = "신규" & tg : d.fbDept.FindName(dept) : d.fbZone.FindName(zone)
                                       d.txtBuyAmount.Text = "1500" : d.txtAddItem1.Text = "U1"
                                       ' Index 1 of the state combo is the repair state. It cannot
                                       ' be picked by hand, so that save is refused as well, and
                                       ' index 0 then saves with usestat 0.
                                       d.cmbAssetStat.SelectedIndex = 1
                                       d.btnSave.PerformClick()
                                       d.cmbAssetStat.SelectedIndex = 0
                                       d.btnSave.PerformClick()
                                   End Sub)
        Run(Sub()
                f.tvItems.SelectedNode = f.tvItems.Nodes.Find(item, True).Single()
                f.btnDataMainAdd.PerformClick()
            End Sub)
        Assert.Equal(item, prefilled)
        ' Exactly three refusals are expected; the successful save raises no message.
        Assert.Equal(3, Messages.Count)
        Assert.Equal({"품목 입력", "자산명 입력"}, Messages.Take(2))
        Assert.StartsWith("[수리]상태는 직접선택할 수 없습니다.", Messages(2))
        Dim code = Scalar("SELECT code FROM assets WHERE assetname='신규" & tg & "'")
        ' CONCAT_WS skips NULL parts instead of returning NULL, so every stored field is checked
        ' in a single string.
        Assert.Equal(item & "|" & dept & "|" & zone & "|1500|U1|0|000000", Scalar("SELECT CONCAT_WS('|',itemcode,deptcode,zonecode,buyamount,ufield1,usestat,reg_ucode) FROM assets WHERE code=" & code))
        ' Because the new item's node is still selected, the reloaded list holds only the new
        ' asset.
        Assert.Equal({code}, Run(Function() Codes(f)))
    End Sub

    <Fact>
    Public Sub CopiesAssetAsNewRowWithPictures()
        EnsureLogin()
        Dim src = NewAsset("원본")
        ' A 5x4 bitmap is stored as the source's first picture, so the check can show that the
        ' copy carries the picture too.
        Run(Sub() gDB.BlobUpdate("assets", "img1", "code=" & src, New Bitmap(5, 4)))
        Dim f = OpenMast()
        Dim shownCode As String = Nothing
        Dialog(Of frmAssetsSave)(Sub(d)
                                       ' The copy dialog shows an empty code: the row has no code
                                       ' until it is saved.
                                       shownCode = d.txtCode.Text
                                       d.btnSave.PerformClick()
                                   End Sub)
        Run(Sub()
                f.dgList.CurrentCell = RowOf(f, src).Cells("assetname")
                f.btnDataMainCopy.PerformClick()
            End Sub)
        Assert.Equal("", shownCode)
        ' Two rows share the name, both have img1, and COUNT(DISTINCT code)-1 = 1 proves their
        ' codes differ, giving "2|2|1".
        Assert.Equal("2|2|1", Scalar("SELECT CONCAT_WS('|',COUNT(*),COUNT(img1),COUNT(DISTINCT code)-1) FROM assets WHERE assetname='원본" & tg & "'"))
        Assert.Contains(Scalar("SELECT MAX(code) FROM assets"), Run(Function() Codes(f)))
    End Sub

    <Fact>
    Public Sub EditsTickedAssetAndLogsHistory()
        EnsureLogin()
        Dim d1 = NewCode("D"), d2 = NewCode("D")
        Dim a = NewAsset("편집안함", dept:=d1), b = NewAsset("편집전", dept:=d1)
        Dim f = OpenMast()
        Dim shownCode As String = Nothing
        Dialog(Of frmAssetsSave)(Sub(d)
                                       shownCode = d.txtCode.Text
                                       d.txtName.Text = "편집후" & tg : d.fbDept.FindName(d2)
                                       d.btnSave.PerformClick()
                                   End Sub)
        Run(Sub()
                f.dgList.CurrentCell = RowOf(f, a).Cells("assetname")
                ' Asset a is the current row but b is ticked; the dialog opens b (shownCode), so a
                ' ticked row takes precedence over the current row.
                Tick(f, b)
                f.btnDataMainEdit.PerformClick()
                Assert.Equal("편집안함" & tg, RowOf(f, a).Cells("assetname").Value)
                Assert.Equal("편집후" & tg, RowOf(f, b).Cells("assetname").Value)
            End Sub)
        Assert.Equal(b, shownCode)
        Assert.Equal(d2, Scalar("SELECT deptcode FROM assets WHERE code=" & b))
        ' Only b's department change is logged, as old and new department names; a has no history
        ' at all.
        Assert.Equal("부서 변경|D" & tg & d1.Substring(1, 3) & "|D" & tg & d2.Substring(1, 3),
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|',histtype,valold,valnew)) FROM asset_history WHERE asetcode IN (" & a & "," & b & ")"))
    End Sub

    <Fact>
    Public Sub BatchEditsTickedAssets()
        EnsureLogin()
        Dim d1 = NewCode("D"), d2 = NewCode("D"), d3 = NewCode("D")
        Dim a = NewAsset("일괄", dept:=d1), b = NewAsset("일괄", dept:=d2), c = NewAsset("일괄", dept:=d1)
        Dim f = OpenMast()
        ' Only this test's assets are listed, so the list reloaded after a batch edit starts at a ticked one.
        Run(Sub()
                f.cmbFindKey.SelectedValue = "a.assetname" : f.txtFind.Text = "일괄" & tg
                f.btnQuery.PerformClick()
            End Sub)
        ' The grid is sorted against the code order, so the ticked list and the database rows differ in order.
        Dim batch = Sub(fill As Action(Of frmAssetsBatchEdit))
                        Dialog(Of frmAssetsBatchEdit)(Sub(d)
                                                             fill(d)
                                                             d.btnBatchSave.PerformClick()
                                                         End Sub)
                        Run(Sub()
                                ' The list is sorted by code descending before the ticks are set,
                                ' so the ticked order and the database order differ.
                                f.dgList.Sort(f.dgList.Columns("code"), ComponentModel.ListSortDirection.Descending)
                                f.dgList.CurrentCell = RowOf(f, a).Cells("assetname")
                                Tick(f, a, b)
                                f.btnDataMainEdit.PerformClick()
                            End Sub)
                    End Sub
        batch(Sub(d)
                  ' CheckBox17 is checked together with txtAddItem1; the rows below show ufield1
                  ' set on both ticked assets and not on c.
                  d.CheckBox17.Checked = True
                  d.txtAddItem1.Text = "UF" & tg
              End Sub)
        batch(Sub(d)
                  d.CheckBox9.Checked = True
                  d.fbDept.FindName(d3)
              End Sub)
        ' Each batch raises one message, two in all; the first names the user-field item and a
        ' count of 1.
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("『추가항목1』를 포함한 총 1개 항목", Messages(0))
        ' The detail pane of the current (ticked) asset shows the new department.
        Assert.Equal("D" & tg & d3.Substring(1, 3), Run(Function() f.lblDept.Text))
        ' The expected row of an asset is code:ufield1:history, for example code:UF…:부서
        ' 변경|old|new. Asset c, untouched though it shares d1 with a, stays "c::".
        Dim hist = Function(code As String, dept As String) code & ":UF" & tg & ":부서 변경|D" & tg & dept.Substring(1, 3) & "|D" & tg & d3.Substring(1, 3)
        ' Rows are joined by code with a '#' separator and split back into an array. IFNULL turns
        ' an asset without history into an empty history part.
        Assert.Equal({hist(a, d1), hist(b, d2), c & "::"},
                     Scalar("SELECT GROUP_CONCAT(CONCAT(a.code,':',a.ufield1,':',IFNULL((SELECT GROUP_CONCAT(CONCAT_WS('|',histtype,valold,valnew)) FROM asset_history WHERE asetcode=a.code),'')) ORDER BY a.code SEPARATOR '#') FROM assets a WHERE code IN (" & a & "," & b & "," & c & ")").Split("#"c))
    End Sub

    <Fact>
    Public Sub DeletesAssetsWithLogCopyAndHistory()
        EnsureLogin()
        Dim a = NewAsset("삭제"), b = NewAsset("삭제"), c = NewAsset("삭제"), d = NewAsset("삭제"), e = NewAsset("삭제")
        ' A history row on a checks that deleting an asset also deletes its history.
        Exec("INSERT INTO asset_history (asetcode,histtype) VALUES (" & a & ",'위치 변경')")
        Dim f = OpenMast()
        Run(Sub()
                f.dgList.CurrentCell = RowOf(f, a).Cells("assetname")
                ' The first delete uses the current row a; the second and third use ticked rows, b
                ' and then c with d.
                f.btnDataMainDel.PerformClick()
                Tick(f, b)
                f.btnDataMainDel.PerformClick()
                Tick(f, c, d)
                f.btnDataMainDel.PerformClick()
                ' From here on the confirmation is answered No, so e's delete is declined and e
                ' stays in the list and the table.
                Answer = DialogResult.No
                f.dgList.CurrentCell = RowOf(f, e).Cells("assetname")
                f.btnDataMainDel.PerformClick()
                ' Only this test's codes are compared, since the list also holds other tests'
                ' assets.
                Assert.Equal({e}, Codes(f).Where(Function(x) {a, b, c, d, e}.Contains(x)).ToArray())
            End Sub)
        Dim ids = a & "," & b & "," & c & "," & d & "," & e
        Assert.Equal(e, Scalar("SELECT GROUP_CONCAT(code) FROM assets WHERE code IN (" & ids & ")"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM asset_history WHERE asetcode=" & a))
        ' Each of the four deleted assets leaves a copy in assets_log under its old code, with the
        ' deleting user 000000.
        Assert.Equal(a & "," & b & "," & c & "," & d, Scalar("SELECT GROUP_CONCAT(assets_code ORDER BY assets_code) FROM assets_log WHERE assets_code IN (" & ids & ") AND assetname='삭제" & tg & "' AND del_ucode='000000'"))
        ' Messages(2) is the confirmation for the two ticked assets c and d; four messages arise
        ' in all, one per delete press.
        Assert.StartsWith("『삭제" & tg & "』을 포함한 총 2건", Messages(2))
        Assert.Equal(4, Messages.Count)
    End Sub

    <Fact>
    Public Sub AttachesPictureAndShowsItOnDetailPane()
        EnsureLogin()
        Dim a = NewAsset("사진")
        Dim small = IO.Path.Combine(IO.Path.GetTempPath(), "ams" & tg & ".png"), big = IO.Path.Combine(IO.Path.GetTempPath(), "ams" & tg & "big.png")
        Using bmp As New Bitmap(13, 7) : bmp.Save(small, Imaging.ImageFormat.Png) : End Using
        ' VB sizes the array by its upper bound, so this writes 1024*1024+1 = 1,048,577 bytes. The
        ' size check refuses it with the single message asserted below.
        IO.File.WriteAllBytes(big, New Byte(1024 * 1024) {})
        Dim f = OpenMast()
        Dialog(Of frmAssetsSave)(Sub(d)
                                       ' The picture page is tab 1 of the dialog.
                                       d.tab1.SelectedIndex = 1
                                       PickFile(big) : d.btnImageReg.PerformClick()
                                       PickFile(small) : d.btnImageReg.PerformClick()
                                       ' The refused file leaves img1 empty and the small picture
                                       ' ends up in img2, as the table check shows.
                                       d.btnSave.PerformClick()
                                   End Sub)
        Run(Sub()
                f.dgList.CurrentCell = RowOf(f, a).Cells("assetname")
                f.btnDataMainEdit.PerformClick()
                ' pic1 shows its ErrorImage for the empty first picture. Choosing optPic2 shows
                ' the 13x7 picture instead.
                Assert.Same(f.pic1.ErrorImage, f.pic1.Image)
                f.optPic2.PerformClick()
                Assert.Equal(New Size(13, 7), f.pic1.Image.Size)
            End Sub)
        Assert.StartsWith("이미지 용량이 너무 큽니다.", Messages.Single())
        Assert.Equal("0|1", Scalar("SELECT CONCAT_WS('|',img1 IS NOT NULL,img2 IS NOT NULL) FROM assets WHERE code=" & a))
        IO.File.Delete(small) : IO.File.Delete(big)
    End Sub

    <Fact>
    Public Sub HidesHistoryRow()
        EnsureLogin()
        Dim a = NewAsset("이력")
        Exec("INSERT INTO asset_history (asetcode,histtype) VALUES (" & a & ",'위치 변경'),(" & a & ",'부서 변경')")
        Dim f = OpenMast()
        Run(Sub()
                f.dgList.CurrentCell = RowOf(f, a).Cells("assetname")
                ' Row 0 is 위치 변경, the row that is then stored with hidden = 1.
                f.dgHistory.CurrentCell = f.dgHistory.Rows(0).Cells("h_histtype")
                f.btnDataHistoryDel.PerformClick()
                ' After switching tabs away and back, the history grid lists only the row that was
                ' not hidden.
                f.tabDetails.SelectedIndex = 1 : f.tabDetails.SelectedIndex = 0
                Assert.Equal({"부서 변경"}, f.dgHistory.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("h_histtype").Value.ToString).ToArray())
            End Sub)
        ' The hidden row stays in the table with hidden = 1; it is not deleted.
        Assert.Equal("위치 변경:1,부서 변경:0", Scalar("SELECT GROUP_CONCAT(histtype,':',hidden ORDER BY code) FROM asset_history WHERE asetcode=" & a))
    End Sub

    <Fact>
    Public Sub AssignsBarcodesToTickedAssetsLackingOne()
        EnsureLogin()
        ' b already has a barcode and d is never ticked, so only a and c should receive one.
        Dim a = NewAsset("바코드"), b = NewAsset("바코드", bcode:="B" & tg), c = NewAsset("바코드"), d = NewAsset("바코드")
        Dim f = OpenMast()
        Run(Sub()
                Tick(f, a, b, c)
                f.btnSaveBarcodeTotal.PerformClick()
            End Sub)
        Assert.Equal("2건 자산의 바코드를 등록하였습니다.", Messages.Last())
        Dim bc = Scalar("SELECT GROUP_CONCAT(bcode ORDER BY code) FROM assets WHERE code IN (" & a & "," & b & "," & c & "," & d & ")").Split(","c)
        Assert.Matches("^\d{6}$", bc(0))
        ' New barcodes are consecutive six-digit numbers in code order: if a gets 000123, c gets
        ' 000124, b keeps its own and d stays empty.
        Assert.Equal({bc(0), "B" & tg, (CLng(bc(0)) + 1).ToString("000000"), ""}, bc)
    End Sub

    ''' <summary>Ticks the assets and prints their labels through a socat pair; returns what reached the printer's end.</summary>
    Private Shared Function PrintLabels(f As frmAssetsMast, ParamArray codes As String()) As String
        ' The pty link path must equal the Port setting the printing test stores.
        Dim port = "/tmp/ams-label-port", printer = IO.Path.GetTempFileName()
        ' socat -u copies one way only, from a pty linked at the port path to the end of the
        ' temporary file, so whatever the program writes to the port lands in the file.
        Using socat = Process.Start("socat", "-u pty,raw,echo=0,link=" & port & " OPEN:" & printer & ",append")
            Try
                Dim t = Now.AddSeconds(10)
                ' The wait for the link and the wait for output below share one 10-second
                ' deadline.
                While Not IO.File.Exists(port) AndAlso Now < t : Threading.Thread.Sleep(50) : End While
                Run(Sub()
                        Tick(f, codes)
                        f.numCopies.Value = 2
                        f.btnBarCodePrint.PerformClick()
                    End Sub)
                ' socat has passed everything on once the file stops growing.
                Dim size = -1L
                ' Output is taken as complete once two reads 300 ms apart give the same nonzero
                ' size, or when the deadline passes.
                Do Until (size > 0 AndAlso size = New IO.FileInfo(printer).Length) OrElse Now > t
                    size = New IO.FileInfo(printer).Length
                    Threading.Thread.Sleep(300)
                Loop
            Finally
                socat.Kill()
                IO.File.Delete(port)
            End Try
        End Using
        Dim sent = Text.Encoding.GetEncoding(51949).GetString(IO.File.ReadAllBytes(printer))
        IO.File.Delete(printer)
        Return sent
    End Function

    <Fact>
    Public Sub PrintsBarcodeLabelsToTheSerialPrinter()
        EnsureLogin()
        Dim a = NewAsset("라벨", bcode:="L1" & tg), b = NewAsset("라벨", bcode:="L2" & tg), c = NewAsset("라벨")
        Dim f = OpenMast()
        ' The label port, size, gap and direction are written to local settings before any
        ' printing.
        For Each kv In {"Port|/tmp/ams-label-port", "LabelWidth|50", "LabelHeight|30", "LabelGap|3", "Reverse|0"}
            SetLocalSetting("BarCodePrint_" & kv.Split("|"c)(0), kv.Split("|"c)(1))
        Next
        SetLocalSetting("BarCodePrint_Model", "TTP-243")
        ' The same two assets are printed once per model, so each model's command form can be
        ' checked.
        Dim tsc = PrintLabels(f, a, b)
        SetLocalSetting("BarCodePrint_Model", "SLP-T400")
        Dim slp = PrintLabels(f, a, b)
        Dim found = Function(s As String, pattern As String) String.Join(",", Text.RegularExpressions.Regex.Matches(s, pattern).Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value))
        ' The first model's output starts with the label size, gap and direction lines set above.
        Assert.StartsWith("SIZE 50 mm,30 mm" & vbCrLf & "GAP 3 mm,0 mm" & vbCrLf & "DIRECTION 0" & vbCrLf & "CLS", tsc)
        ' The regular expression captures each label's barcode; both ticked assets are expected,
        ' in order.
        Assert.Equal("L1" & tg & ",L2" & tg, found(tsc, "@1=""(\w+)"""))
        ' Each label prints with count 2, the value set in numCopies.
        Assert.Equal("2,2", found(tsc, "PRINT 1,(\d+)"))
        Assert.StartsWith("SW400" & vbCrLf & "SL240,24,G" & vbCrLf & "SOT" & vbCrLf & "CB", slp)
        Assert.Equal("L1" & tg & ",L2" & tg, found(slp, "B1[^']*'(\w+)'"))
        Assert.Equal("2,2", found(slp, "P1,(\d+)"))
        ' A ticked asset without a barcode prints nothing.
        Run(Sub()
                ' c has no barcode, so this print is refused with a message and no output.
                Tick(f, c)
                f.btnBarCodePrint.PerformClick()
            End Sub)
        Assert.StartsWith("선택된 자료 중 바코드가 입력된 자료가 한건도 없습니다.", Messages.Last())
    End Sub

    <Fact>
    Public Sub AutoBarcodeOptionFillsNewAssetBarcode()
        EnsureLogin()
        ' The option is reset to False first, so the first ClickBox turns it on; the Finally
        ' resets it again even when an assertion fails.
        Run(Sub() SetOptionValue("chkAutoBarcode", "False"))
        Dim f = OpenMast()
        Dim shown As New List(Of String)
        ' With continuous entry the dialog stays open after a save for the next asset.
        Dim add = Sub(again As Boolean)
                      Dialog(Of frmAssetsSave)(Sub(d)
                                                     shown.Add(d.txtBarcode.Text)
                                                     d.txtName.Text = "자동" & tg
                                                     d.fbItem.FindName("I000000000") : d.fbDept.FindName("D000000000") : d.fbZone.FindName("Z000000000")
                                                     d.chkContinue.Checked = again
                                                     d.btnSave.PerformClick()
                                                     ' With continuous entry the dialog stays open after
                                                     ' the save, so the barcode it now shows is recorded
                                                     ' and a second asset is saved from it.
                                                     If again Then shown.Add(d.txtBarcode.Text) : d.txtName.Text = "자동" & tg : d.btnSave.PerformClick()
                                                 End Sub)
                      Run(Sub() f.btnDataMainAdd.PerformClick())
                  End Sub
        Try
            Run(Sub() ClickBox(f.chkAutoBarcode))
            ' A click on the box stores the option at once in the options table.
            Assert.Equal("True", Scalar("SELECT optvalue FROM options WHERE optname='chkAutoBarcode'"))
            add(True)
            Run(Sub() ClickBox(f.chkAutoBarcode))
            add(False)
        Finally
            Run(Sub() SetOptionValue("chkAutoBarcode", "False"))
        End Try
        Assert.Matches("^\d{6}$", shown(0))
        ' With the option on, the dialog offers n, then n+1 after a continuous save, for example
        ' 000123 and 000124. With the option off it offers an empty barcode.
        Assert.Equal({shown(0), (CLng(shown(0)) + 1).ToString("D6"), ""}, shown)
        ' The third asset was saved with an empty barcode, so the joined list ends with a comma.
        Assert.Equal(shown(0) & "," & shown(1) & ",", Scalar("SELECT GROUP_CONCAT(bcode ORDER BY code) FROM assets WHERE assetname='자동" & tg & "'"))
    End Sub

    <Fact>
    Public Sub ExportsGridToExcelFile()
        EnsureLogin()
        NewAsset("엑셀")
        Dim f = OpenMast()
        ' One second is subtracted so a file written in the same second still counts.
        Dim since = Now.AddSeconds(-1)
        Run(Sub() f.btnExcel.PerformClick())
        ' Single fails when no export, or more than one, was written since then.
        Dim file = New IO.DirectoryInfo(IO.Path.GetTempPath()).GetFiles("frmAssetsMast_dgList_*.xlsx").Where(Function(x) x.LastWriteTime >= since).Single()
        Using wb As New ClosedXML.Excel.XLWorkbook(file.FullName)
            Assert.Contains("엑셀" & tg, wb.Worksheet(1).CellsUsed().Select(Function(x) x.GetString()))
        End Using
        file.Delete()
    End Sub

    <Fact>
    Public Sub DemoLimitDisablesAddAndCopyOver500Assets()
        EnsureLogin()
        ' seq_1_to_501 is MariaDB's Sequence engine table of 501 rows, which puts the total over
        ' the 500-asset limit however many assets already exist.
        Exec("INSERT INTO assets (assetname,itemcode,deptcode,zonecode) SELECT 'demo" & tg & "','I000000000','D000000000','Z000000000' FROM seq_1_to_501")
        Try
            Dim f = OpenMast()
            ' Under the demo login, Add and Copy are disabled over the limit while Edit stays
            ' enabled, and the limit is announced with one message.
            Assert.Equal({False, False, True}, Run(Function() {f.btnDataMainAdd.Enabled, f.btnDataMainCopy.Enabled, f.btnDataMainEdit.Enabled}))
            Assert.Equal("데모버전은 고정자산자료 500건까지 등록가능합니다.", Messages.Single())
            EnsureLogin(demo:=False)
            f = OpenMast()
            ' After a non-demo login a freshly opened register enables Add and Copy again.
            Assert.Equal({True, True}, Run(Function() {f.btnDataMainAdd.Enabled, f.btnDataMainCopy.Enabled}))
        Finally
            ' The 501 rows are removed even on failure, so later tests stay under the limit.
            Exec("DELETE FROM assets WHERE assetname='demo" & tg & "'")
        End Try
    End Sub
End Class
