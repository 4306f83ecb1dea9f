Imports mjLib
Imports mjDBLibBase
Imports mjForms
Imports mjCtlFunc
Imports mjCtlDataGridView
Imports mjCtlTextBox

Imports mjDBLibMySQL


Partial Public Class frmAssetsMast
   Inherits System.Windows.Forms.Form

#Region "Private Methods.."

   ''' <summary>
   ''' Recomputes the footer from the rows the grid currently holds. It adds up buyamount into
   ''' lblTotal and counts rows per usestat value, so it must run after any reload or delete for the
   ''' figures to match the grid.
   ''' </summary>
   Private Sub DispTotal()
      Dim recCount As Integer
      Dim TotCost As Double
      Dim iUseState() As Integer
      Dim stateInfo As String
      Dim i As Integer

      ' The counter array is indexed directly by each row's usestat and by each status Value, so
      ' all of them must lie between 0 and MAX_IDX_AssetStatType; for example, with a maximum of 5
      ' the valid indices are 0 to 5.
      ReDim iUseState(MAX_IDX_AssetStatType)

      For Each oRow As DataGridViewRow In dgList.Rows
         TotCost = TotCost + oRow.Cells("buyamount").Value
         iUseState(oRow.Cells("usestat").Value) += 1
      Next

      ' "#,##0" shows whole units with thousands separators, so a total of 1234567.6 shows as
      ' "1,234,568".
      lblTotal.Text = Format(TotCost, "#,##0")

      stateInfo = ""
      ' The text follows the order of g_AssetStatCode rather than the array, so a status counted
      ' above but missing from that list never appears in lblState1.
      For i = 0 To g_AssetStatCode.Count - 1
         Dim vd As ValueDesc = g_AssetStatCode.Item(i)
         stateInfo += vd.Description + ": " & iUseState(vd.Value) & "   "
      Next

      lblState1.Text = stateInfo

   End Sub
#End Region

#Region "Toolbar and MenuBar events.."

   ''' <summary>
   ''' The user is asked to confirm first. The export only proceeds when the registry default value
   ''' under Excel.Application\CurVer is present and not empty.
   ''' </summary>
   Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
      Dim strVersion As Object

      If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", _
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) _
               = Windows.Forms.DialogResult.No Then
         Exit Sub
      End If

      strVersion = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)

      ' Or evaluates both sides, and a Nothing value compares equal to "" in VB string comparison,
      ' so a missing key and an empty value both stop the export here.
      If strVersion Is Nothing Or strVersion = "" Then
         MyMsg("엑셀이 설치되지 않았습니다." + vbCrLf + "설치 후 진행바랍니다.")
         Exit Sub
      End If

      dgList.ExportToExcel()
   End Sub

   Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
      Refresh_Sheet_All()
   End Sub

#End Region

#Region "Main Button Events.."

   ''' <summary>
   ''' Handler for the single-record save form. It keeps the form in mFrmSave and reloads only the
   ''' saved record. Added or copied records pass no row index (-1), while edits pass the current
   ''' row's index. This means the current row must still be the edited record when the event fires,
   ''' which DataMainEdit arranges for ticked rows.
   ''' </summary>
   Private Sub EventSavedRowMain(ByVal eSaveMode As enmSaveMode, ByVal frm As Form)
      '신규 추가/복사/편집된 행의 그리드내용 다시 쓰기
      mFrmSave = frm

      Select Case eSaveMode
         Case enmSaveMode.SM_ADDNEW, enmSaveMode.SM_COPY
            Refresh_Sheet_Row_Main(mFrmSave.txtCode.Text)
         Case enmSaveMode.SM_EDIT
            Refresh_Sheet_Row_Main(mFrmSave.txtCode.Text, dgList.CurrentRow.Index)
      End Select
   End Sub

   Private Sub EventSavedBatch(ByVal eSaveMode As enmSaveMode, ByVal frm As Form)
      mFrmBatch = frm

      Refresh_Sheet_Batch_Main()
   End Sub

   ''' <summary>
   ''' chkCnt is the number of ticked rows. With 0 it deletes the current row, with 1 the single
   ''' ticked code, and with more it sends one IN-list delete for every ticked code. AssetsDeleteLog
   ''' is called before the delete, and a return of 1 stops everything.
   ''' </summary>
   Private Sub DataMainDelete(ByVal chkCnt As Integer)
      Dim oRow As DataGridViewRow
      Dim recCode As Long, recCodes As String
      Dim sqls As String
      Dim isBatch As Boolean
      Dim itemNames2 As String = Nothing
      Dim delCodes() As Long

      oRow = dgList.CurrentRow
      ' A current row is required even when rows are ticked, because the first prompt and the
      ' zero-tick path read it.
      If oRow Is Nothing Then
         MyMsg("삭제할 자료를 먼저 선택해주세요.")
         Exit Sub
      End If

      isBatch = False

      ' GetCheckedArray replaces the ReDim'd array. When the returned array is empty the lookup
      ' below is skipped and itemNames2 stays Nothing; otherwise it takes the asset name of the
      ' first ticked code for the prompts.
      ReDim delCodes(chkCnt - 1)
      delCodes = GetCheckedArray(chkCnt)

      If delCodes.Length > 0 Then
         For Each oRows As DataGridViewRow In dgList.Rows
            If oRows.Cells("code").Value = delCodes(0) Then
               itemNames2 = oRows.Cells("assetname").Value
               Exit For
            End If
         Next
      End If

      ' Each of the three prompts warns that linked change, repair, lend and memo records go with
      ' the asset. Answering No leaves the database untouched.
      If chkCnt = 0 Then
         If MyYesNo("『" & oRow.Cells("assetname").Value & "』 " _
               & "을(를) 정말로 삭제 하시겠습니까?" & vbCrLf & vbCrLf _
               & "※ 변경,수리,대여,메모내역등 연관된 자료가 함께 삭제됩니다.") = Windows.Forms.DialogResult.No Then
            Exit Sub
         End If
         recCode = oRow.Cells("code").Value
         isBatch = False
      Else
         If chkCnt = 1 Then
            If MyYesNo("『" & itemNames2 & "』" _
                  & " 을(를) 정말로 삭제 하시겠습니까?" + vbCrLf + vbCrLf _
                  & "※ 변경,수리,대여,메모내역등 연관된 자료가 함께 삭제됩니다.") = Windows.Forms.DialogResult.No Then
               Exit Sub
            Else
               recCode = delCodes(0)
               isBatch = False
            End If
         Else
            If MyYesNo("『" & itemNames2 & "』" & _
                  "을 포함한 총 " & chkCnt & "건의 자료를 정말로 삭제하시겠습니까?" + vbCrLf + vbCrLf _
                  & "※ 변경,수리,대여,메모내역등 연관된 자료가 함께 삭제됩니다.") = Windows.Forms.DialogResult.No Then
               Exit Sub
            End If
            isBatch = True
         End If
      End If

      sqls = "delete from assets"

      If Not isBatch Then
         sqls = sqls & " where code = " & recCode
         recCodes = "(" & recCode & ")"
         If AssetsDeleteLog(recCodes) = 1 Then
            Exit Sub
         End If
      Else
         ' For ticked codes 12, 15 and 20 the loop builds "delete from assets where code IN
         ' (12,15,20)" and recCodes "(12,15,20)". The last element closes both parentheses.
         sqls = sqls & " where code IN ("
         Dim j As Integer = 0
         recCodes = "("
         For j = 0 To delCodes.Length - 1
            If j < delCodes.Length - 1 Then
               sqls = sqls & delCodes(j) & ","
               recCodes = recCodes & delCodes(j) & ","
            Else
               sqls = sqls & delCodes(j) & ")"
               recCodes = recCodes & delCodes(j) & ")"
            End If
         Next
         If AssetsDeleteLog(recCodes) = 1 Then
            Exit Sub
         End If
      End If
      ' Zero affected rows counts as failure. The assets_log rows for the same codes are then
      ' removed again, so the log does not list assets that still exist.
      If gDB.ExecuteNonQuery(sqls) <= 0 Then
         MyMsg("자료를 삭제 할 수 없습니다." + vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.")
         gDB.ExecuteNonQuery("DELETE FROM assets_log WHERE assets_code IN " + recCodes)
         Exit Sub
      End If

      ' A single delete (no tick or one tick) removes the matching bound rows in place. A
      ' multi-tick delete reloads the whole sheet and clears chkAll instead.
      Dim rowIdx As Integer = 0
      If Not isBatch Then
         ' The bound view row is deleted: Mono's Rows.Remove on a bound grid hides another row instead.
         If chkCnt = 0 Then
            CType(oRow.DataBoundItem, DataRowView).Delete()
         Else
            ' With one ticked row delCodes holds a single code, so this finds and deletes exactly
            ' that row.
            For rowIdx = 0 To delCodes.Length - 1
               For Each oRows As DataGridViewRow In dgList.Rows
                  If oRows.Cells("code").Value = delCodes(rowIdx) Then
                     CType(oRows.DataBoundItem, DataRowView).Delete()
                     Exit For
                  End If
               Next
            Next
         End If

      Else
         Refresh_Sheet_All()
         If Me.chkAll.Checked = True Then
            Me.chkAll.Checked = False
         End If
      End If

      Call DispTotal()
   End Sub

   ''' <summary>
   ''' Reloads one asset by code through the same mSELECT and mFROM as the full sheet, writing it
   ''' into mTbl and dgList at rowIndex. It then recolours that row by status. If the grid is
   ''' sorted, it reloads everything and sorts again so the row lands in order.
   ''' </summary>
   Private Sub Refresh_Sheet_Row_Main(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
      'DB에서 데이터 취득
      Dim sSql As String
      Dim loc As Integer
      Dim UseState As enmAssetStatType
      Dim codeValue As Long

      ' A non-numeric sCode leaves codeValue at 0, so the query then asks for code 0.
      Long.TryParse(sCode, codeValue)

      sSql = mSELECT + mFROM
      sSql = sSql + " WHERE " & "a.code" & " = " & codeValue.ToString
      SqlTableToDataGrid2(mTbl, gDB, sSql, dgList, rowIndex)
      ' Mono leaves no current row when a row is added to an empty grid (.NET moves to it).
      If dgList.CurrentRow Is Nothing Then dgList.CurrentCell = dgList("code", rowIndex)

      UseState = dgList("usestat", rowIndex).Value

      ' Repair, lend and not-in-use rows become green-yellow, while loss and deleted rows become
      ' coral. Other statuses get their style reset, because an edited row may have held a colour
      ' before.
      Select Case UseState
         Case enmAssetStatType.CD_REPAIR, enmAssetStatType.CD_LEND, _
               enmAssetStatType.CD_NOTUSE
            dgList.Rows(rowIndex).DefaultCellStyle.BackColor = Color.GreenYellow
         Case enmAssetStatType.CD_LOSS, enmAssetStatType.CD_DEL
            dgList.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Coral
         Case Else
            dgList.Rows(rowIndex).DefaultCellStyle = Nothing
      End Select

      '현재 정렬된 상태 유지하기위해
      If Not dgList.SortedColumn Is Nothing Then
         ' The column index and direction are captured before Refresh_Sheet_All rebuilds the grid,
         ' then reapplied afterwards. For example, a grid sorted descending on buyamount is sorted
         ' descending on buyamount again.
         loc = dgList.SortedColumn.Index
         Dim sOrder As SortOrder = dgList.SortOrder
         Refresh_Sheet_All()
         If sOrder = SortOrder.Ascending Then
            dgList.Sort(dgList.Columns(loc), System.ComponentModel.ListSortDirection.Ascending)
         Else
            dgList.Sort(dgList.Columns(loc), System.ComponentModel.ListSortDirection.Descending)
         End If
      End If

      Call DispTotal()
   End Sub

   Private Sub btnDataMainAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataMainAdd.Click
      Call DataMainAddNew()
   End Sub

   ''' <summary>
   ''' Builds the "\;"-separated parameter string for a new record. Field 0 is empty, followed by
   ''' three slots, and only the slot for the selected main tab gets the selected tree node's name.
   ''' For example, tab 1 with node "A01" gives "\;\;\;A01\;".
   ''' </summary>
   Private Sub DataMainAddNew()
      Dim initFields As String, iniDepts() As String
      Dim oNode As TreeNode

      initFields = ""

      ' Indices run from 0 to 2 and tabMain.SelectedIndex indexes the array directly, so only the
      ' first three tabs fit.
      ReDim iniDepts(2)

      oNode = tvItems.SelectedNode
      If Not (oNode Is Nothing) Then
         ' A root-level node (Level 0) pre-fills nothing.
         If oNode.Level > 0 Then
            iniDepts(tabMain.SelectedIndex) = oNode.Name
         End If
      End If

      initFields = initFields & "\" & ";"
      initFields = initFields & "\" & ";" & iniDepts(0)
      initFields = initFields & "\" & ";" & iniDepts(1)
      initFields = initFields & "\" & ";" & iniDepts(2)

      Call ShowSaveFormMain(enmSaveMode.SM_ADDNEW, initFields)
   End Sub

   ''' <summary>
   ''' Fewer than two ticked rows go through DataMainEdit one at a time. Two or more open the batch
   ''' form with every ticked code, after which the sheet is reloaded and chkAll cleared.
   ''' </summary>
   Private Sub btnDataMainEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataMainEdit.Click
      Dim chkCnt As Integer
      Dim delCodes As Object

      chkCnt = GetCheckedListCount()
      If chkCnt < 2 Then
         DataMainEdit(chkCnt)
      Else
         delCodes = GetCheckedArray(chkCnt)
         ' The cast requires GetCheckedArray to return a Long array.
         ShowSaveFormBatch(enmSaveMode.SM_BATCH, CType(delCodes, Long()), chkCnt)
         Refresh_Sheet_All()
         If Me.chkAll.Checked = True Then
            Me.chkAll.Checked = False
         End If
      End If
   End Sub

   ''' <summary>
   ''' With no ticks, the current row is edited, and the current column's name is passed so the save
   ''' form can start there. With ticks, one edit form opens per row with colChk = 1 in grid order,
   ''' stopping at the first ShowSaveFormMain that returns False.
   ''' </summary>
   Private Sub DataMainEdit(ByVal chkCnt As Integer)
      Dim oRow As DataGridViewRow
      Dim initFields As String

      oRow = dgList.CurrentRow
      If oRow Is Nothing Then
         MyMsg("수정할 자료를 먼저 선택해주세요.")
         Exit Sub
      End If
      If chkCnt = 0 Then
         ' A code of 105 with the cursor in "assetname" gives "105\;assetname\;parm2".
         initFields = oRow.Cells("code").Value.ToString
         initFields = initFields & "\" & ";" & dgList.Columns(dgList.CurrentCell.ColumnIndex).Name
         initFields = initFields & "\" & ";" & "parm2"
         ShowSaveFormMain(enmSaveMode.SM_EDIT, initFields)
      Else
         For Each oRows As DataGridViewRow In dgList.Rows
            If oRows.Cells("colChk").Value = 1 Then
               ' EventSavedRowMain rewrites the current row, so the ticked row is made current.
               dgList.CurrentCell = oRows.Cells("colChk")
               initFields = oRows.Cells("code").Value.ToString
               ' Ticked rows pass the fixed name "Itemname" instead of the current column.
               initFields = initFields & "\" & ";" & "Itemname"
               initFields = initFields & "\" & ";" & "parm2"
               If ShowSaveFormMain(enmSaveMode.SM_EDIT, initFields) = False Then Exit For
            End If
         Next
      End If
   End Sub

   ''' <summary>
   ''' Same parameters as a single edit but without the third field. It relies on a current row,
   ''' which a double-click on a data cell provides.
   ''' </summary>
   Private Sub DoubleClickEdit()
      Dim initFields As String

      initFields = dgList.CurrentRow.Cells("code").Value.ToString
      initFields = initFields & "\" & ";" & dgList.Columns(dgList.CurrentCell.ColumnIndex).Name
      ShowSaveFormMain(enmSaveMode.SM_EDIT, initFields)
   End Sub

   Private Sub btnDataMainDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataMainDel.Click
      Dim chkCnt As Integer

      chkCnt = GetCheckedListCount()
      DataMainDelete(chkCnt)
   End Sub

   ''' <summary>
   ''' F2 adds, Ctrl+F2 copies, F3 edits, F5 reloads and F8 exports. Because PerformClick does
   ''' nothing on a disabled button, the rights checks in InitControls also block these keys.
   ''' </summary>
   Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      Select Case e.KeyCode
         Case Keys.F2
            If e.Control Then
               Me.btnDataMainCopy.PerformClick()
            Else
               Me.btnDataMainAdd.PerformClick()
            End If
         Case Keys.F3
            Me.btnDataMainEdit.PerformClick()
         Case Keys.F5
            Me.btnQuery.PerformClick()
         Case Keys.F8
            Me.btnExcel.PerformClick()
      End Select
   End Sub

   ''' <summary>
   ''' The tree is filled before the first load because Refresh_Sheet_All reads
   ''' tvItems.SelectedNode. Only this first load is capped at 1000 rows.
   ''' </summary>
   Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      Refresh_TreeView()
      Refresh_Sheet_All(True)
   End Sub

   Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
      Me.Close()
   End Sub

   Private Sub dgList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
      If e.RowIndex < 0 Then Exit Sub
      Call DoubleClickEdit()
   End Sub

   ''' <summary>
   ''' Enter is marked handled so the grid does not move to the next row before the edit opens on
   ''' the current one.
   ''' </summary>
   Private Sub dgList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgList.KeyDown
      Select Case e.KeyCode
         Case Keys.Enter
            e.Handled = True
            Me.btnDataMainEdit.PerformClick()
         Case Keys.F4
            Me.btnDataMainDel.PerformClick()
      End Select
   End Sub
#End Region

#Region " Controls Init and Finallization.. "
   Private Sub frmCustomerMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Call InitControls()
   End Sub

   ''' <summary>
   ''' Restores the six status filters from cfgFile, using "ViewState" plus the checkbox Tag as the
   ''' key and True as the default. It then disables buttons and removes detail tabs by user rights,
   ''' applies the demo limit, renames columns and labels, and builds the search key list.
   ''' </summary>
   Private Sub InitControls()
      chkState1.Checked = cfgFile.GetData("ViewState" & chkState1.Tag, True)
      chkState2.Checked = cfgFile.GetData("ViewState" & chkState2.Tag, True)
      chkState3.Checked = cfgFile.GetData("ViewState" & chkState3.Tag, True)
      chkState4.Checked = cfgFile.GetData("ViewState" & chkState4.Tag, True)
      chkState5.Checked = cfgFile.GetData("ViewState" & chkState5.Tag, True)
      chkState6.Checked = cfgFile.GetData("ViewState" & chkState6.Tag, True)

      If GetAuthUser("mnuAssetManage") = False Then
         btnDataMainCopy.Enabled = False
         btnDataMainAdd.Enabled = False
         btnDataMainEdit.Enabled = False
         btnDataMainDel.Enabled = False
         Me.btnSaveBarcodeTotal.Enabled = False
      End If

      If GetAuthUser("mnuAssetMaHist") = False Then
         btnDataHistoryDel.Enabled = False
      End If
      If GetAuthUser("mnuAssetMaRepa") = False Then
         btnDataRepairAdd.Enabled = False
         btnDataRepairEdit.Enabled = False
         btnDataRepairEnd.Enabled = False
         btnDataRepairDel.Enabled = False
      End If
      If GetAuthUser("mnuAssetMaLend") = False Then
         btnDataLendAdd.Enabled = False
         btnDataLendEdit.Enabled = False
         btnDataLendEnd.Enabled = False
         btnDataLendDel.Enabled = False
      End If
      If GetAuthUser("mnuAssetMaMemo") = False Then
         btnDataMemoAdd.Enabled = False
         btnDataMemoEdit.Enabled = False
         btnDataMemoDel.Enabled = False
      End If

      ' The same rights are checked again with False as the second argument, and this second
      ' result decides whether each detail tab is removed.
      If GetAuthUser("mnuAssetMaHist", False) = False Then
         tabDetails.TabPages.Remove(Me.TabPage1)
      End If
      If GetAuthUser("mnuAssetMaRepa", False) = False Then
         tabDetails.TabPages.Remove(TabPage2)
      End If
      If GetAuthUser("mnuAssetMaLend", False) = False Then
         tabDetails.TabPages.Remove(TabPage3)
      End If
      If GetAuthUser("mnuAssetMaMemo", False) = False Then
         tabDetails.TabPages.Remove(TabPage4)
      End If
      ShowSelectedTab(tabDetails)

      ' In demo mode, more than 500 rows in TBL_NAME disables only add and copy. Edit and delete
      ' stay available.
      If g_bDemoUse = True AndAlso gDB.GetRowCount(TBL_NAME) > 500 Then
         Me.btnDataMainCopy.Enabled = False
         Me.btnDataMainAdd.Enabled = False
         MyMsg("데모버전은 고정자산자료 500건까지 등록가능합니다.")
      End If

      ' The three renamable fields take their captions from g_RenFids(0) to g_RenFids(2). The
      ' labels lblRenItem1 to lblRenItem3 are found by name, so those control names must exist in
      ' pnlDetailSub.
      For i As Integer = 1 To 3
         dgList.Columns(g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
         pnlDetailSub.Controls("lblRenItem" + i.ToString).Text = "  " + g_RenFids(i - 1).itemName + ":"
      Next

      ' User fields ufield1 to ufield8 follow g_AddFids(0) to g_AddFids(7). A hidden field hides
      ' its grid column and both of its labels.
      For i As Integer = 1 To 8
         If g_AddFids(i - 1).isShown = False Then
            dgList.Columns("ufield" & i).Visible = False
            pnlDetailSub.Controls("lblItemTitle" + i.ToString).Visible = False
            pnlDetailSub.Controls("lblufield" + i.ToString).Visible = False
         Else
            dgList.Columns("ufield" & i).Visible = True
            dgList.Columns("ufield" & i).HeaderText = g_AddFids(i - 1).itemName
            pnlDetailSub.Controls("lblItemTitle" + i.ToString).Text = "  " + g_AddFids(i - 1).itemName + ":"
         End If
      Next

      chkAutoBarcode.Checked = CBool(GetOptionValue("chkAutoBarcode", "False"))
      Dim fldColl As New ArrayList
      ' Search keys carry the query aliases (a, uf, uu, c), and the filter built from them is
      ' appended to the same WHERE in Refresh_Sheet_All. Captions for the renamable fields reuse
      ' the grid's g_RenFids names.
      fldColl.Add(New ValueDesc("a.code#", "코드"))
      fldColl.Add(New ValueDesc("a.assetname", "자산명"))
      fldColl.Add(New ValueDesc("a.modelname", g_RenFids(0).itemName))
      fldColl.Add(New ValueDesc("a.serialno", g_RenFids(1).itemName))
      fldColl.Add(New ValueDesc("a.spec", g_RenFids(2).itemName))
      fldColl.Add(New ValueDesc("a.buydate", "취득일자"))
      fldColl.Add(New ValueDesc("a.buyamount#", "취득가액"))
      fldColl.Add(New ValueDesc("uf.username", "담당자"))
      fldColl.Add(New ValueDesc("uu.username", "사용자"))
      fldColl.Add(New ValueDesc("c.compname", "구매처"))
      fldColl.Add(New ValueDesc("a.bcode", "바코드"))
      fldColl.Add(New ValueDesc("a.bigo", "비고"))

      ' Only user fields that are shown can be chosen as search keys.
      For i As Integer = 1 To 8
         If g_AddFids(i - 1).isShown = True Then
            fldColl.Add(New ValueDesc("a.ufield" & i, g_AddFids(i - 1).itemName))
         End If
      Next

      BindFindKeyCombo(cmbFindKey, fldColl)
      mjDBLibBase.mjDBFunc.FillFindOP(cmbFindOP)

      'DataGrid 초기화
      InitGrid()
   End Sub

   Private Sub InitGrid()
      mjCtlDataGridView.modDataGridView.GridFormatNumber(buyamount, 0)
      mjCtlDataGridView.modDataGridView.GridFormatNumber(r_amount, 0)
   End Sub
#End Region

#Region "Sheet Refresh Methods.."

   ''' <summary>
   ''' Builds the list query: non-hidden assets, then the tree node, checked statuses, search text
   ''' and department restriction, ordered by code. The result is loaded into mTbl, optionally
   ''' merged with the kept rows, bound to dgList and coloured. The current row's details and the
   ''' totals are refreshed afterwards.
   ''' </summary>
   Private Sub Refresh_Sheet_All(Optional ByVal bLimit As Boolean = False)
      Dim sSql As String, sSql2 As String
      Dim stateStr As String, itemByCode As String
      Dim oNode As TreeNode
      Dim UseState As enmAssetStatType

      sSql = mSELECT + mFROM

      sSql2 = ""
      sSql2 = sSql2 & " WHERE a.hidden = 0"     '숨기기 상태가 아닌것만 보여준다

      oNode = tvItems.SelectedNode
      If oNode IsNot Nothing Then
         If oNode.Level > 0 Then
            ' The selected tab's name without its first three characters, lowercased, plus "code"
            ' names the asset column the tree filters on. For example, "tabDept" yields
            ' "deptcode".
            itemByCode = tabMain.SelectedTab.Name.Substring(3).ToLower & "code"

            sSql2 = sSql2 + " AND a.code IN (SELECT a.code "
            sSql2 = sSql2 + "                  FROM assets as a"
            sSql2 = sSql2 + "                     , codetree as c "
            sSql2 = sSql2 + "                 WHERE a." + itemByCode & " = c.code "
            sSql2 = sSql2 + "                   AND c.code " & GetItemCodeWhere(oNode.Name) + ")"
         End If
      End If

      stateStr = GetSelectedStateSQL()
      If stateStr <> "" Then
         sSql2 = sSql2 + " AND a." + stateStr
      End If

      If txtFind.Text <> "" Then
         sSql2 = sSql2 + " AND (" & GetFilterSQL(cmbFindKey.SelectedValue, txtFind.Text, cmbFindOP.Text) + ")"
      End If

      ' Users without the etcOtherDept right only see rows matching the condition from
      ' g_LoginUser.UserDeptCodeWhr.
      If GetAuthUser("etcOtherDept", False) = False Then
         sSql2 = sSql2 + " AND a.deptcode" & g_LoginUser.UserDeptCodeWhr
      End If

      sSql = sSql + sSql2
      sSql = sSql + " ORDER BY a.code"

      If bLimit Then
         sSql = sSql + " LIMIT 1000"
      End If

      WaitingFormShow("Default")
      mTbl = gDB.GetDataTable(sSql)

      ' While chkLeaveBcode is checked, earlier results are kept across reloads. The first pass
      ' stores only an empty copy of the schema. Later passes merge the kept rows into the new
      ' result and drop exact duplicates with ToTable(True), then keep that as leaveTable. Rows
      ' that differ in any column are both kept.
      If chkLeaveBcode.Checked Then

         If leaveTable Is Nothing Then
            leaveTable = mTbl.Clone
         Else
            mTbl.Merge(leaveTable, False)

            mTbl = mTbl.DefaultView.ToTable(True)
         End If

         leaveTable = mTbl
      End If

      TableToDataGrid(mTbl, dgList, sSql)

      ' There is no Case Else reset here, unlike Refresh_Sheet_Row_Main; only repair, lend and
      ' not-in-use rows (green-yellow) and loss and deleted rows (coral) get a colour.
      For Each oRow As DataGridViewRow In dgList.Rows
         UseState = oRow.Cells("usestat").Value
         Select Case UseState
            Case enmAssetStatType.CD_REPAIR, enmAssetStatType.CD_LEND, _
                  enmAssetStatType.CD_NOTUSE
               oRow.DefaultCellStyle.BackColor = Color.GreenYellow
            Case enmAssetStatType.CD_LOSS, enmAssetStatType.CD_DEL
               oRow.DefaultCellStyle.BackColor = Color.Coral
         End Select
      Next

      ' The details pane follows the grid's current row, and it is left unchanged when the result
      ' is empty.
      If dgList.CurrentRow IsNot Nothing Then
         Call Refresh_Details(dgList.CurrentRow.Index)
      End If

      DispTotal()

      WaitingFormClose()
   End Sub
#End Region

End Class
