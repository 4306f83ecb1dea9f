' Runs an asset master screen: a code tree on each main tab filters the asset list, and the list
' row entered drives a detail panel with a picture and four detail tabs (change history, repairs,
' lends, memos). The constructor builds the shared mSELECT/mFROM text that Refresh_Detail_Fields
' reuses for one asset. A main tab change moves the single TreeView into that tab and rebuilds it
' through Refresh_TreeView and ReaderToTreeView. Row entry goes through Refresh_Details, which
' skips repeats of the same asset code and loads only the visible detail tab. Add and edit open
' modal save forms whose OnSaved handlers re-query the saved record into its grid at a row index
' (-1 appends), while deletes either hide history rows or hard-delete through DeleteDetailRow.
Imports mjDBLibBase.mjDBFunc
Imports mjCtlDataGridView.modDataGridView

Partial Public Class frmAssetsMast
    Inherits System.Windows.Forms.Form

    Private m_isSelectAllDone As Boolean = False

#Region "DataGridView 자료표시"

    ''' <summary>
    ''' Binds tbl.DefaultView to the grid and returns the grid's row count, or -1 for a Nothing
    ''' table. The grid must have at least one column, since column 0 is read. When column 0 has no
    ''' DataPropertyName, every column is bound to a field named after the column minus
    ''' preFix.Length leading characters. For example, preFix "h_" binds column "h_code" to field
    ''' "code". An empty preFix binds each column to its own name.
    ''' </summary>
    Private Function TableToDataGrid(ByVal tbl As DataTable, ByVal xDataGrid As DataGridView, Optional ByVal sSQL As String = "", Optional ByVal preFix As String = "") As Integer
        Dim sFieldName As String
        Dim iPreFixLen As Integer = preFix.Length

        If tbl Is Nothing Then Return -1

        If String.IsNullOrEmpty(xDataGrid.Columns(0).DataPropertyName) Then
            For Each aCol As DataGridViewColumn In xDataGrid.Columns
                If preFix = "" Then
                    sFieldName = aCol.Name
                Else
                    sFieldName = aCol.Name.Substring(iPreFixLen)
                End If
                aCol.DataPropertyName = sFieldName
            Next
        End If

        ' The column order is captured before DataSource is replaced and reapplied afterwards, so
        ' a rebind keeps the order that dgListSetColumnOrder set.
        Call dgListSaveColumnOrder()
        xDataGrid.DataSource = tbl.DefaultView
        Call dgListSetColumnOrder()

        Return xDataGrid.RowCount
    End Function

    ''' <summary>
    ''' Copies only the first record of the query into one grid row. With rowIndex -1 a new row is
    ''' appended to tbl and rowIndex is set ByRef to its position. For example, with 5 rows it
    ''' becomes 5. Fields are found by column name minus preFix, and DBNull becomes "". False means
    ''' only that ExecuteReader failed: a query with no rows still returns True and leaves rowIndex
    ''' and the grid unchanged.
    ''' </summary>
    Private Function SqlReaderToDataGrid2(ByVal tbl As DataTable, ByVal xDB As mjDBLibBase.mjDBBase, ByVal sSQL As String, ByVal xDataGrid As DataGridView, ByRef rowIndex As Integer, Optional ByVal preFix As String = "") As Boolean
        Dim rs As System.Data.Common.DbDataReader = Nothing
        Dim sFieldName As String
        Dim iPreFixLen As Integer = preFix.Length

        If xDB.ExecuteReader(sSQL, rs) = False Then Return False

        If rs.Read Then
            If rowIndex = -1 Then
                ' Writing through xDataGrid.Item at the new index works only when tbl is the
                ' grid's bound source, so that the appended table row appears as grid row
                ' rowIndex.
                tbl.Rows.Add(tbl.NewRow())
                rowIndex = tbl.Rows.Count - 1
            End If

            For Each aCol As DataGridViewColumn In xDataGrid.Columns
                If preFix = "" Then
                    sFieldName = aCol.Name
                Else
                    sFieldName = aCol.Name.Substring(iPreFixLen)
                End If

                ' Every grid column needs a field of the matching name in the result, or the
                ' lookup by name fails.
                If IsDBNull(rs.Item(sFieldName)) Then
                    xDataGrid.Item(aCol.Name, rowIndex).Value = ""
                Else
                    xDataGrid.Item(aCol.Name, rowIndex).Value = rs.Item(sFieldName)
                End If
            Next
        End If

        rs.Close()
        Return True
    End Function

    ''' <summary>
    ''' Same single-row copy as SqlReaderToDataGrid2, but it loads the result through GetDataTable.
    ''' Unlike the reader version, it returns False both when the table is Nothing and when it has
    ''' no rows, and it then leaves rowIndex untouched.
    ''' </summary>
    Private Function SqlTableToDataGrid2(ByVal tbl As DataTable, ByVal xDB As mjDBLibBase.mjDBBase, ByVal sSQL As String, ByVal xDataGrid As DataGridView, ByRef rowIndex As Integer, Optional ByVal preFix As String = "") As Boolean
        Dim sFieldName As String
        Dim iPreFixLen As Integer = preFix.Length
        Dim aTbl As DataTable = xDB.GetDataTable(sSQL)
        Dim aRow As DataRow

        If aTbl Is Nothing OrElse aTbl.Rows.Count < 1 Then Return False

        aRow = aTbl.Rows(0)
        If rowIndex = -1 Then
            tbl.Rows.Add(tbl.NewRow())
            rowIndex = tbl.Rows.Count - 1
        End If

        For Each aCol As DataGridViewColumn In xDataGrid.Columns
            If preFix = "" Then
                sFieldName = aCol.Name
            Else
                sFieldName = aCol.Name.Substring(iPreFixLen)
            End If

            If IsDBNull(aRow.Item(sFieldName)) Then
                xDataGrid.Item(aCol.Name, rowIndex).Value = ""
            Else
                xDataGrid.Item(aCol.Name, rowIndex).Value = aRow.Item(sFieldName)
            End If
        Next

        Return True
    End Function

#End Region

#Region "저장폼 호출"

    ''' <summary>
    ''' Opens frmAssetsSave modally. OnSaved is wired to EventSavedRowMain, so the list is updated
    ''' from inside the dialog's save event. After OK the list regains focus and the details are
    ''' reloaded with bSameCodeSkip False, because the asset code is unchanged while its data is
    ''' not. The OK path requires dgList.CurrentRow to be set. The Using block disposes the dialog
    ''' on both paths.
    ''' </summary>
    Private Function ShowSaveFormMain(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String) As Boolean
        Using f As New frmAssetsSave(eSaveMode, sParam)
            AddHandler f.OnSaved, AddressOf EventSavedRowMain
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.dgList.Select()
                Call Refresh_Details(Me.dgList.CurrentRow.Index, False)
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Batch counterpart of ShowSaveFormMain: frmAssetsBatchEdit receives the array of selected
    ''' asset codes, and EventSavedBatch handles its save event. After OK, the current row's details
    ''' are forced to reload in the same way.
    ''' </summary>
    Private Function ShowSaveFormBatch(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal arrList As Long(), ByVal chkCnt As Integer) As Boolean
        Using f As New frmAssetsBatchEdit(arrList)
            AddHandler f.OnSaved, AddressOf EventSavedBatch
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.dgList.Select()
                Call Refresh_Details(Me.dgList.CurrentRow.Index, False)
                Return True
            Else
                Return False
            End If
        End Using
    End Function

#End Region

#Region "초기화"

    Public Sub New()
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        Me.InitializeComponent()

        ' The splitter position is stored per form in the config file, with "240" when nothing is
        ' saved. The returned string is assigned to the integer SplitterDistance by implicit
        ' conversion.
        Call OpenFormConfigFile(Me.cfgFile, Me.Name)
        Me.SplitContainer1.SplitterDistance = Me.cfgFile.GetData("Spliter1_Dist", "240")

        ' colChk is selected as a constant 0 so the result carries a check-box column before any
        ' real field.
        Me.mSELECT = "SELECT 0 AS colChk, a.code, ci.cdname AS itemname, a.assetname, a.modelname, a.serialno, a.spec"
        Me.mSELECT &= ", a.buydate, a.buyamount"
        Me.mSELECT &= ", cd.cdname AS deptname, cz.cdname AS zonename"
        Me.mSELECT &= ", IFNULL(uf.username,'') AS offrname, IFNULL(uu.username,'') AS username, IFNULL(c.compname,'') AS compname"
        Me.mSELECT &= ", c001.cdname AS usestat_name, a.bcode "
        Me.mSELECT &= ", a.bigo"
        ' Appends ",a.ufield1" through ",a.ufield8". Refresh_Detail_Fields reads the same eight
        ' names into lblufield1 to lblufield8.
        For i As Integer = 1 To 8
            Me.mSELECT &= ",a.ufield" & i
        Next
        ' The raw usestat code is selected alongside usestat_name because EventSavedRowRepair
        ' writes and colours the list row by the "usestat" cell.
        Me.mSELECT &= ", a.usestat "

        Me.mFROM = " FROM assets AS a"
        ' The three INNER JOINs to codetree return an asset only when its item, department and
        ' zone codes all exist there. The LEFT JOINs keep assets with no officer, user or
        ' customer, and IFNULL turns those missing names into ''.
        Me.mFROM &= " INNER JOIN codetree AS ci ON a.itemcode = ci.code"
        Me.mFROM &= " INNER JOIN codetree AS cd ON a.deptcode = cd.code"
        Me.mFROM &= " INNER JOIN codetree AS cz ON a.zonecode = cz.code"
        Me.mFROM &= " LEFT JOIN local_user AS uf ON a.offrcode = uf.code"
        Me.mFROM &= " LEFT JOIN local_user AS uu ON a.usercode = uu.code"
        Me.mFROM &= " LEFT JOIN customer AS c ON a.custcode = c.code"
        ' The cdediv filter sits in the ON clause, so an asset whose usestat has no '001' entry is
        ' still returned, with a null usestat_name.
        Me.mFROM &= " LEFT JOIN codebases AS c001 ON a.usestat = c001.code AND c001.cdediv='001'"

        Call CommFrmInit(Me, True)
        Me.dgList.SetElvevanStyle()
        '하이라이트
        Me.dgList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgHistory.SetElvevanStyle()
        Me.dgRepair.SetElvevanStyle()
        Me.dgLend.SetElvevanStyle()
        Me.dgMemo.SetElvevanStyle()

        ' The column order is applied at construction, so it is already in place when
        ' TableToDataGrid first saves and restores it.
        Call dgListSetColumnOrder()
    End Sub

#End Region

#Region "검색단 EnterKey"

    Private Sub txtFindText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        ' Chr(13) is Enter. Handled stops the TextBox from processing the key itself, and the text
        ' is selected afterwards so the next search replaces it.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.btnQuery.PerformClick()
            Me.txtFind.SelectAll()
        End If
    End Sub

#End Region

#Region "DataGridView 행이동시 상세표 Refresh"

    Private Sub dgList_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.RowEnter
        ' RowEnter also fires when the same row is re-entered. The skip flag stops that from
        ' re-querying an asset that is already shown.
        Call Refresh_Details(e.RowIndex, True)
    End Sub

    ''' <summary>
    ''' The Static sPreviousCode keeps its value between calls for this form. Calls exit on a
    ''' negative row index or a Nothing code cell. They also exit when the code equals the last one
    ''' shown and skipping is on. For example, entering a row with code "105" twice loads it once. A
    ''' tab change passes False, so "105" is reloaded together with the newly selected tab.
    ''' </summary>
    Private Sub Refresh_Details(ByVal rowIndex As Integer, Optional ByVal bSameCodeSkip As Boolean = True)
        Static sPreviousCode As String = ""

        If rowIndex < 0 Then Exit Sub

        Dim sCode As String = Me.dgList.Item("code", rowIndex).Value

        If sCode Is Nothing Then Exit Sub

        If sPreviousCode = sCode AndAlso bSameCodeSkip Then Exit Sub

        ' The code is recorded before loading, so it counts as shown even if Refresh_Detail_Fields
        ' then exits with "not found".
        sPreviousCode = sCode
        Call Refresh_Detail_Fields(sCode)

        ' Only the visible detail tab is loaded. Switching tabs calls back here with the skip
        ' turned off, so the other grids are filled lazily.
        ' By the tab itself: Load removes the tabs the user may not see, which shifts the indexes.
        Select Case Me.tabDetails.SelectedTab?.Name
            Case "TabPage1" : Refresh_Detail_History(sCode)    '변경이력
            Case "TabPage2" : Refresh_Detail_Repair(sCode)   '수리이력
            Case "TabPage3" : Refresh_Detail_Lend(sCode)    '대여이력
            Case "TabPage4" : Refresh_Detail_Memo(sCode)     '일정/메모
        End Select
    End Sub

    Private Sub tabDetails_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDetails.SelectedIndexChanged
        ' With no current list row there is no asset to show, so a tab switch does nothing.
        If Me.dgList.CurrentRow Is Nothing Then Exit Sub

        Call Refresh_Details(Me.dgList.CurrentRow.Index, False)
    End Sub

#End Region


#Region "트리뷰 갱신"

    ''' <summary>
    ''' Builds a three-level tree under one root from rows ordered by sortn. Each row holds a
    ''' level-1 code with an optional level-2 and level-3 code. Levels are recognised by prefix: 4
    ''' characters for level 1, 7 for level 2, and the full code for level 3. aCode holds the
    ''' current level-1 prefix and the 3-character level-2 segment, and aIdx holds the position of
    ''' the last node added at each level. For example, rows ("1001","1001002","1001002003") then
    ''' ("1001","1001002","1001002004") add one level-1 node, one level-2 node and two leaves under
    ''' it.
    ''' </summary>
    Private Sub ReaderToTreeView(ByVal aTbl As DataTable, ByVal sRootKey As String, ByVal sRootText As String, ByVal sAssetField As String)
        Dim cdA As String, cdB As String, nameA As String, nameB As String
        Dim cnt As Integer
        Dim cntText As String
        Dim rootNd As TreeNode = Nothing
        Dim aCode(1) As String
        Dim aIdx(1) As Integer

        ' Starting at -1 makes the first increment point at index 0, the first node added at that
        ' level.
        aIdx(0) = -1
        aIdx(1) = -1

        Me.tvItems.Nodes.Clear()
        Me.tvItems.BeginUpdate()

        ' "N/A" serves as the current prefix before any row is read. The first row therefore opens
        ' new nodes, as long as no code starts with that text.
        aCode(0) = "N/A"
        aCode(1) = "N/A"

        Dim sAddWhr As String = ""
        ' Users without the etcOtherDept right see counts only for their departments.
        ' UserDeptCodeWhr supplies the condition text after "deptcode". sAddWhr always starts with
        ' " AND " so it can follow the LIKE conditions below.
        If GetAuthUser("etcOtherDept", False) = False Then sAddWhr = " AND deptcode" & modMain_define.g_LoginUser.UserDeptCodeWhr

        Dim statWhr As String = GetSelectedStateSQL()
        If statWhr <> "" Then sAddWhr = sAddWhr & " AND " & statWhr
        ' The root count's WHERE must not begin with AND, so Substring(5) drops the leading " AND
        ' ". For example, " AND deptcode=..." becomes "deptcode=...". With no filter, statWhr is
        ' "" and the root count covers the whole table.
        If sAddWhr = "" Then statWhr = "" Else statWhr = sAddWhr.Substring(5)

        ' The root label shows the total filtered asset count, for example "전체 (37)".
        cnt = modMain_define.gDB.GetRowCount(Me.TBL_NAME, statWhr)
        cntText = " (" & cnt.ToString & ")"

        rootNd = Me.tvItems.Nodes.Add(sRootKey, sRootText & cntText, "Lv0", "Lv0")

        For Each aRow As DataRow In aTbl.Rows
            cdA = aRow.Item("code_a").ToString
            nameA = aRow.Item("cdname_a").ToString

            ' A new level-1 node starts when cdA leaves the current 4-character prefix. This
            ' relies on the ORDER BY keeping all rows of one level-1 code together.
            If cdA.StartsWith(aCode(0)) = False Then

                ' Level-1 and level-2 counts use LIKE on the code prefix, so they include every
                ' asset filed anywhere below that node.
                cnt = modMain_define.gDB.GetRowCount(Me.TBL_NAME, sAssetField & " LIKE '" & cdA.Substring(0, 4) & "%'" & sAddWhr)
                cntText = " (" & cnt.ToString & ")"

                rootNd.Nodes.Add(cdA, nameA & cntText)
                aCode(0) = cdA.Substring(0, 4)
                ' Clearing the level-2 state makes the first child of the new group open a new
                ' node.
                aCode(1) = "N/A"
                aIdx(0) += 1
                aIdx(1) = -1
            End If

            cdB = aRow.Item("code_b").ToString
            ' A level-1 code with no children yields one row with an empty code_b (DBNull.ToString
            ' gives ""). Nothing more is added for that row.
            If cdB = "" Then Continue For

            nameB = aRow.Item("cdname_b").ToString

            ' Comparing against the 4-character prefix plus the 3-character segment detects a
            ' level-2 code that differs from the last one added.
            If cdB.StartsWith(aCode(0) & aCode(1)) = False Then

                cnt = modMain_define.gDB.GetRowCount(Me.TBL_NAME, sAssetField & " LIKE '" & cdB.Substring(0, 7) & "%'" & sAddWhr)
                cntText = " (" & cnt.ToString & ")"

                ' The child is placed by position: aIdx(0) is the index of the level-1 node added
                ' last, because nodes are only appended.
                rootNd.Nodes(aIdx(0)).Nodes.Add(cdB, nameB & cntText)
                aCode(1) = cdB.Substring(4, 3)
                aIdx(1) += 1
            End If

            Dim cdC As String = aRow.Item("code_c").ToString
            If cdC = "" Then Continue For

            ' Leaves are counted by exact code match instead of a prefix.
            cnt = modMain_define.gDB.GetRowCount(Me.TBL_NAME, sAssetField & "='" & cdC & "'" & sAddWhr)
            cntText = " (" & cnt.ToString & ")"

            Dim nameC As String = aRow.Item("cdname_c").ToString
            ' A row with a level-3 code always has a level-2 code, because the c join goes through
            ' b. aIdx(1) is therefore set by this point.
            rootNd.Nodes(aIdx(0)).Nodes(aIdx(1)).Nodes.Add(cdC, nameC & cntText)
        Next

        ' BeginUpdate held off repainting while nodes were added. The tree is expanded before
        ' repainting resumes.
        Me.tvItems.ExpandAll()
        Me.tvItems.EndUpdate()
        Me.tvItems.Refresh()
    End Sub

    Private Sub ReaderToTreeView2(ByVal aRs As System.Data.Common.DbDataReader, ByVal sRootKey As String, ByVal sRootText As String, ByVal sAssetField As String)

    End Sub

    ''' <summary>
    ''' The selected main tab chooses both the code family and the asset field. The first character
    ''' of its Tag filters level-1 codetree codes. Its Name minus "tab", lower-cased, plus "code"
    ''' names the asset column. For example, "tabDept" gives "deptcode".
    ''' </summary>
    Private Sub Refresh_TreeView()
        Dim sSQL As String
        Dim rootCode As String = Me.tabMain.SelectedTab.Tag
        Dim rootText As String = "전체"

        Dim whereField As String = Me.tabMain.SelectedTab.Name.Substring("tab".Length).ToLower & "code"
        sSQL = "SELECT a.code AS code_a, a.cdname AS cdname_a"
        sSQL &= ", b.code AS code_b, b.cdname AS cdname_b"
        sSQL &= ", c.code AS code_c, c.cdname AS cdname_c"
        sSQL &= " FROM (codetree a"
        ' The lv conditions sit in the ON clauses, so level-1 codes with no children still produce
        ' a row with null b and c columns.
        sSQL &= " LEFT JOIN codetree b ON (a.code = b.pcode and a.lv=1 and b.lv=2))"
        sSQL &= " LEFT JOIN codetree c ON (b.code = c.pcode and c.lv=3)"
        sSQL &= " WHERE a.code LIKE '" & rootCode.Substring(0, 1) & "%'"
        sSQL &= " AND a.lv=1"
        ' Sorting by sortn at each level keeps the children of each node consecutive, which the
        ' prefix walk in ReaderToTreeView depends on.
        sSQL &= " ORDER BY a.sortn, b.sortn, c.sortn"

        Dim aTbl As DataTable
        aTbl = modMain_define.gDB.GetDataTable(sSQL)
        ' If GetDataTable returns Nothing, the tree is left as it was.
        If aTbl IsNot Nothing Then
            Call ReaderToTreeView(aTbl, rootCode, rootText, whereField)
            aTbl.Dispose()
        End If
    End Sub

#End Region


#Region "트리뷰 이벤트"


    Private Sub tvwItems_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvItems.AfterSelect
        ' Builds a breadcrumb from the first two characters of the main tab's text, an arrow, and
        ' then the node path.
        Dim tabPrefix As String = Me.tabMain.SelectedTab.Text.Substring(0, 2)
        Me.lblParentPath.Text = tabPrefix & "▶"

        If e.Node.Level = 0 Then
            Me.lblParentPath.Text &= e.Node.FullPath
        Else
            ' TreeView paths use "\" between levels. Non-root nodes drop the root segment and all
            ' spaces. For example, "전체 (12)\Desks (5)" becomes "Desks(5)".
            Dim str As String = e.Node.FullPath.Replace("\", "▶")
            Dim idx As Integer = str.IndexOf("▶")
            Me.lblParentPath.Text &= str.Substring(idx + 1).Replace(" ", "")
        End If

        ' Every tree selection reloads the asset list for the new node.
        Call Refresh_Sheet_All(False)
    End Sub

    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        ' One TreeView is shared by all main tabs: it is reparented into the tab now shown and
        ' then rebuilt for that tab's codes.
        Me.tvItems.Parent = Me.tabMain.SelectedTab
        Call Refresh_TreeView()
    End Sub

#End Region

#Region "상세표 내비게이션"

    ''' <summary>
    ''' Reuses the constructor's mSELECT and mFROM and adds the single image column chosen by
    ''' optPic1.Tag, so Tag "1" selects img1. Only the first matching record is read. On "not found"
    ''' a message is shown and the labels keep the previous asset's values.
    ''' </summary>
    Private Sub Refresh_Detail_Fields(ByVal sCode As String)
        Dim sSQL As String
        Dim rs As System.Data.Common.DbDataReader = Nothing

        sSQL = Me.mSELECT
        sSQL &= ",img" & Me.optPic1.Tag
        sSQL &= Me.mFROM
        ' sCode is appended without quotes, so it must be a numeric code.
        sSQL &= " WHERE a.code =" & sCode

        If modMain_define.gDB.ExecuteReader(sSQL, rs) = False Then Exit Sub

        If rs.Read = False Then
            rs.Close()
            MyMsg("데이터를 찾을 수 없습니다.", "")
            Exit Sub
        End If

        Me.lblCode.Text = rs.Item("code").ToString
        Me.lblItem.Text = rs.Item("itemname").ToString
        Me.lblName.Text = rs.Item("assetname").ToString
        Me.lblModel.Text = rs.Item("modelname").ToString
        Me.lblSerial.Text = rs.Item("serialno").ToString
        Me.lblSpec.Text = rs.Item("spec").ToString
        Me.lblBuyDate.Text = rs.Item("buydate").ToString
        ' The amount is shown with thousands separators, so 1234567 is displayed as "1,234,567".
        Me.lblBuyAmount.Text = String.Format("{0:#,##0}", rs.Item("buyamount"))
        Me.lblDept.Text = rs.Item("deptname").ToString
        Me.lblZone.Text = rs.Item("zonename").ToString
        Me.lblOffr.Text = rs.Item("offrname").ToString
        Me.lblUser.Text = rs.Item("username").ToString
        Me.lblCust.Text = rs.Item("compname").ToString
        Me.lblAssetStat.Text = rs.Item("usestat_name").ToString
        Me.lblBarcode.Text = rs.Item("bcode").ToString
        Me.lblBigo.Text = rs.Item("bigo").ToString
        For i As Integer = 1 To 8
            ' The eight labels are found by name inside pnlDetailSub, matching the eight ufield
            ' columns of mSELECT.
            Me.pnlDetailSub.Controls("lblufield" & i).Text = rs.Item("ufield" & i).ToString
        Next

        ' A null image column shows the PictureBox's ErrorImage. Otherwise the BLOB is turned into
        ' a stream through BlobToStream and decoded.
        If IsDBNull(rs.Item("img" & Me.optPic1.Tag)) = False Then
            Me.pic1.Image = System.Drawing.Image.FromStream(BlobToStream(rs.Item("img" & Me.optPic1.Tag)))
        Else
            Me.pic1.Image = Me.pic1.ErrorImage
        End If

        rs.Close()
    End Sub

    Private Sub btnPicZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicZoom.Click
        If Me.pic1.Image IsNot Nothing Then
            ' The picture is written to one fixed PNG path in the application folder, overwriting
            ' the last preview. The file is then passed to Process.Start, which opens it with its
            ' associated program.
            Dim sTmpFilePath As String = modMain_define.g_sAppPath & "\image_preview.png"
            Me.pic1.Image.Save(sTmpFilePath, System.Drawing.Imaging.ImageFormat.Png)
            System.Diagnostics.Process.Start(sTmpFilePath)
        End If
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        ' A double click on the picture does the same as the zoom button.
        Me.btnPicZoom.PerformClick()
    End Sub

#Region "변경이력"
    ''' <summary>
    ''' Only rows with hidden = 0 are listed, because deletes in DataHistoryDelete only set hidden.
    ''' The h_ aliases match the grid's column names.
    ''' </summary>
    Private Sub Refresh_Detail_History(ByVal sCode As String)

        Dim sSQL As String = ""

        sSQL &= "SELECT a.code AS h_code, a.frstdttm AS h_frstdttm, a.histtype AS h_histtype"
        sSQL &= ", a.valold AS h_valold, a.valnew AS h_valnew"
        sSQL &= ", u.username AS h_username"
        sSQL &= " FROM asset_history AS a LEFT JOIN local_user AS u ON a.reg_ucode = u.code"
        sSQL &= " WHERE a.asetcode =" & sCode
        sSQL &= " AND a.hidden = 0"
        sSQL &= " ORDER BY a.code"

        mjCtlDataGridView.modDataGridView.SqlToDataGrid(modMain_define.gDB, sSQL, Me.dgHistory, "")

    End Sub

    Private Sub dgHistory_KeyDown(sender As Object, e As KeyEventArgs) Handles dgHistory.KeyDown
        Select Case e.KeyCode
            ' F4 deletes the selected history row, as it does in the other detail grids.
            Case Keys.F4 : btnDataHistoryDel.PerformClick()
        End Select
    End Sub

    Private Sub btnDataHistoryDel_Click(sender As Object, e As EventArgs) Handles btnDataHistoryDel.Click
        DataHistoryDelete()
    End Sub

    ''' <summary>
    ''' History rows are never removed from the table: they are marked hidden=1 and disappear from
    ''' later loads. The grid row is removed only when the UPDATE reports at least one affected row.
    ''' Otherwise an error message is shown and the row stays.
    ''' </summary>
    Private Sub DataHistoryDelete()
        Dim aRow As DataGridViewRow = Me.dgHistory.CurrentRow

        If aRow Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If
        If MyYesNo("선택한 변경내역을(를) 정말로 삭제 하시겠습니까?", "", False) = DialogResult.No Then Exit Sub

        Dim sSQL As String
        sSQL = "update asset_history set hidden=1"
        sSQL &= " where code = " & aRow.Cells("h_code").Value

        If modMain_define.gDB.ExecuteNonQuery(sSQL) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & ControlChars.NewLine &
                  "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        Else
            Me.dgHistory.Rows.Remove(aRow)
        End If
    End Sub

#End Region

#Region "수리이력"

    ''' <summary>
    ''' Repairs are listed in date order, with the code breaking ties on the same date. There is no
    ''' hidden filter, because repair deletes remove the rows.
    ''' </summary>
    Private Sub Refresh_Detail_Repair(ByVal sCode As String)
        Dim sSQL As String = ""

        sSQL &= "SELECT a.code AS r_code, a.regdate AS r_regdate, a.regbigo AS r_regbigo"
        sSQL &= ", a.enddate AS r_enddate, a.endbigo AS r_endbigo, a.amount AS r_amount"
        sSQL &= ", u.username AS r_username, c.compname AS r_compname"
        sSQL &= ", a.asetcode AS r_asetcode"
        sSQL &= " FROM asset_repair AS a"
        sSQL &= " LEFT JOIN local_user AS u ON a.reg_ucode = u.code"
        sSQL &= " LEFT JOIN customer AS c ON a.custcode = c.code"
        sSQL &= " WHERE a.asetcode =" & sCode
        sSQL &= " ORDER BY a.regdate, a.code"

        SqlToDataGrid(modMain_define.gDB, sSQL, Me.dgRepair, "")
    End Sub

    Private Sub btnDataRepairAdd_Click(sender As Object, e As EventArgs) Handles btnDataRepairAdd.Click
        DataRepairAddNew()
    End Sub

    ''' <summary>
    ''' A repair can be requested only for a selected asset whose usestat is 0. An asset with
    ''' usestat 10 also qualifies when it has no open repair, meaning a repair with an empty
    ''' enddate. For example, status 10 with one open repair is refused, with the state name in the
    ''' message.
    ''' </summary>
    Private Sub DataRepairAddNew()

        If Me.dgList.CurrentRow Is Nothing Then
            MyMsg("자산 선택후 수리요청이 가능합니다.", "")
            Exit Sub
        End If

        Dim assetCode As String = Me.dgList.Item("code", Me.dgList.CurrentRow.Index).Value
        ' The scalar is held as a String and compared with 0 and 10 by implicit numeric
        ' conversion.
        Dim assetStatus As String = modMain_define.gDB.ExecuteScalar("SELECT usestat FROM assets WHERE code = " & assetCode)
        If assetStatus <> 0 Then
            Dim bAbleRepair As Boolean = False
            If assetStatus = 10 AndAlso modMain_define.gDB.GetRowCount("asset_repair", "asetcode = " & assetCode & " AND enddate = ''") = 0 Then
                bAbleRepair = True
            End If

            If bAbleRepair = False Then
                MyMsg("자산의 사용상태가 [사용]인 경우만 수리요청이 가능합니다." & ControlChars.NewLine &
                      "현재상태는 [" & GetAssetStateName(assetStatus) & "]입니다.", "")
                Exit Sub
            End If

        End If

        Dim strParam As String = ""
        ' The parameter string has an empty first field, then "\;", then the asset code. The lend
        ' and memo add paths use the same layout.
        strParam &= "\;" & assetCode
        ShowSaveFormRepair(modMain_define.enmSaveMode.SM_ADDNEW, strParam)
    End Sub

    ''' <summary>
    ''' The grid is updated inside the dialog by EventSavedRowRepair when the save form raises
    ''' OnSaved. The return value only reports whether the dialog closed with OK.
    ''' </summary>
    Private Function ShowSaveFormRepair(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String) As Boolean
        Using f As New frmAssetRepairSave(eSaveMode, sParam)
            AddHandler f.OnSaved, AddressOf EventSavedRowRepair
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.dgRepair.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' In SM_ADDNEW the saved repair is re-queried by its code and appended. In SM_EDIT it
    ''' overwrites the current repair row. Any other mode, such as the SM_VIEW sent by
    ''' EventSavedRowLend, skips the grid step, so f is read only in the first two cases. The
    ''' history tab is always reloaded. A state code of 0 or more is written to the current list row
    ''' and recoloured: 10 to 12 GreenYellow, 20 and 21 Coral, and anything else the grid default.
    ''' For example, code 20 turns the row Coral.
    ''' </summary>
    Private Sub EventSavedRowRepair(eSaveMode As modMain_define.enmSaveMode, frm As System.Windows.Forms.Form, iChangedStateCode As Integer, sChangedStateName As String)
        Dim f As frmAssetRepairSave = frm
        Select Case eSaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW : Call Refresh_Sheet_Row_Repair(f.txtCode.Text) '추가
            Case modMain_define.enmSaveMode.SM_EDIT : Call Refresh_Sheet_Row_Repair(f.txtCode.Text, Me.dgRepair.CurrentRow.Index)
        End Select

        ' This needs a current list row, and it reloads that asset's history even when the history
        ' tab is not visible.
        Call Refresh_Detail_History(Me.dgList.Item("code", Me.dgList.CurrentRow.Index).Value)
        If iChangedStateCode >= 0 Then
            Me.dgList.Item("usestat", Me.dgList.CurrentRow.Index).Value = iChangedStateCode
            Me.dgList.Item("usestat_name", Me.dgList.CurrentRow.Index).Value = sChangedStateName

            Dim statCode As modMain_define.enmAssetStatType = Me.dgList.CurrentRow.Cells("usestat").Value

            Select Case statCode
                Case 10, 11, 12
                    Me.dgList.CurrentRow.DefaultCellStyle.BackColor = Color.GreenYellow
                Case 20, 21
                    Me.dgList.CurrentRow.DefaultCellStyle.BackColor = Color.Coral
                Case Else
                    ' Setting the row's own style to Nothing makes it fall back to the grid's
                    ' default colours.
                    Me.dgList.CurrentRow.DefaultCellStyle = Nothing
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The column list must stay identical to Refresh_Detail_Repair so that the single row fits the
    ''' grid's r_ columns. Its WHERE filters by the repair's own code, and a rowIndex of -1 appends
    ''' the row.
    ''' </summary>
    Private Sub Refresh_Sheet_Row_Repair(ByVal sCode As String, Optional ByVal rowIndex As Integer = -1)
        Dim sSQL As String = ""

        sSQL &= "SELECT a.code AS r_code, a.regdate AS r_regdate, a.regbigo AS r_regbigo"
        sSQL &= ", a.enddate AS r_enddate, a.endbigo AS r_endbigo, a.amount AS r_amount"
        sSQL &= ", u.username AS r_username, c.compname AS r_compname"
        sSQL &= ", a.asetcode AS r_asetcode"
        sSQL &= " FROM asset_repair AS a"
        sSQL &= " LEFT JOIN local_user AS u ON a.reg_ucode = u.code"
        sSQL &= " LEFT JOIN customer AS c ON a.custcode = c.code"
        sSQL &= " WHERE a.code =" & sCode

        SqlToDataGrid(modMain_define.gDB, sSQL, Me.dgRepair, rowIndex, "")
    End Sub

    Private Sub btnDataRepairEnd_Click(sender As Object, e As EventArgs) Handles btnDataRepairEnd.Click
        ' "E" comes from the end button and "S" from the edit button. They travel as the third
        ' field of the save form's parameter string.
        Call DataRepairEdit("E")
    End Sub

    Private Sub btnDataRepairEdit_Click(sender As Object, e As EventArgs) Handles btnDataRepairEdit.Click
        Call DataRepairEdit("S")
    End Sub

    Private Sub DataRepairEdit(updateSection As String)
        Dim aRow As DataGridViewRow = Me.dgRepair.CurrentRow

        If aRow Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        Dim strParam As String = ""
        ' The layout is the repair code, an empty field and the section letter, separated by "\;".
        strParam &= aRow.Cells("r_code").Value.ToString
        strParam &= "\;"
        strParam &= "\;" & updateSection
        ShowSaveFormRepair(modMain_define.enmSaveMode.SM_EDIT, strParam)
    End Sub


    Private Sub dgRepair_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgRepair.CellDoubleClick
        ' A RowIndex of -1 means the column header, so header double clicks do not open the
        ' editor.
        If e.RowIndex >= 0 Then
            Me.btnDataRepairEdit.PerformClick()
        End If
    End Sub

    Private Sub dgRepair_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgRepair.KeyDown
        Select Case e.KeyCode
            ' Handled keeps the grid from handling Enter itself while the current repair opens for
            ' editing.
            Case Keys.Enter, Keys.Return : e.Handled = True : Call Me.btnDataRepairEdit.PerformClick()
            Case Keys.F4 : Call Me.btnDataRepairDel.PerformClick()
        End Select
    End Sub


    Private Sub btnDataRepairDel_Click(sender As Object, e As EventArgs) Handles btnDataRepairDel.Click
        DataRepairDelete()
    End Sub

    Private Sub DataRepairDelete()
        DeleteDetailRow(Me.dgRepair, "r_code", "asset_repair", "수리내역")
    End Sub

    Private Sub DeleteDetailRow(ByVal dg As DataGridView, ByVal sCodeCol As String, ByVal sTable As String, ByVal sTitle As String)
        Dim aRow As DataGridViewRow = dg.CurrentRow

        If aRow Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If
        If MyYesNo("선택한 " & sTitle & "을(를) 정말로 삭제 하시겠습니까?", "", False) = DialogResult.No Then Exit Sub

        If modMain_define.gDB.ExecuteNonQuery("DELETE FROM " & sTable & " WHERE code = @p0", aRow.Cells(sCodeCol).Value) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & ControlChars.NewLine &
                  "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
        Else
            dg.Rows.Remove(aRow)
        End If
    End Sub

#End Region

#Region "대여이력"

    Private Sub Refresh_Detail_Lend(ByVal sCode As String)
        ' Passing Nothing as the row index reloads the grid with every lend of the asset.
        Refresh_Sheet_Row_Lend("a.asetcode =" & sCode, Nothing)
    End Sub

    ' With no rowIndex the grid is reloaded with every row found; otherwise the one row is written
    ' at rowIndex (-1 appends it).
    Private Sub Refresh_Sheet_Row_Lend(ByVal sWhere As String, ByVal rowIndex As Integer?)
        Dim sSQL As String = ""

        sSQL &= "SELECT a.code AS l_code, a.regdate AS l_regdate, a.regbigo AS l_regbigo"
        sSQL &= ", a.enddate AS l_enddate, a.endbigo AS l_endbigo"
        sSQL &= ", u1.username AS l_username, c.compname AS l_compname, u2.username AS l_reguname"
        sSQL &= ", a.asetcode AS l_asetcode"
        sSQL &= " FROM asset_lend AS a"
        sSQL &= " LEFT JOIN local_user AS u1 ON a.usercode = u1.code"
        sSQL &= " LEFT JOIN local_user AS u2 ON a.reg_ucode = u2.code"
        sSQL &= " LEFT JOIN customer AS c ON a.custcode = c.code"
        sSQL &= " WHERE " & sWhere
        sSQL &= " ORDER BY a.regdate, a.code"

        FillDetailGrid(Me.dgLend, sSQL, rowIndex)
    End Sub

    ''' <summary>
    ''' Shared by the lend and memo grids to choose the SqlToDataGrid overload: one with a row index
    ''' for a single row, and one without it for a full reload.
    ''' </summary>
    Private Sub FillDetailGrid(ByVal dg As DataGridView, ByVal sSQL As String, ByVal rowIndex As Integer?)
        If rowIndex.HasValue Then
            SqlToDataGrid(modMain_define.gDB, sSQL, dg, rowIndex.Value, "")
        Else
            SqlToDataGrid(modMain_define.gDB, sSQL, dg, "")
        End If
    End Sub

    Private Sub btnDataLendAdd_Click(sender As Object, e As EventArgs) Handles btnDataLendAdd.Click
        DataLendAddNew()
    End Sub

    Private Sub DataLendAddNew()
        If Me.dgList.CurrentRow Is Nothing Then
            MyMsg("자산 선택후 대여등록이 가능합니다.", "")
            Exit Sub
        End If

        Dim assetCode As String = Me.dgList.Item("code", Me.dgList.CurrentRow.Index).Value
        ' Here the asset code goes in as parameter @p0. The open-lend count below still joins the
        ' code into the text.
        Dim assetStatus As String = modMain_define.gDB.ExecuteScalar("SELECT usestat FROM assets WHERE code = @p0", assetCode)
        ' As with repairs: a lend needs usestat 0, or 11 with no open lend (an empty enddate).
        If assetStatus <> 0 AndAlso Not (assetStatus = 11 AndAlso modMain_define.gDB.GetRowCount("asset_lend", "asetcode = " & assetCode & " AND enddate = ''") = 0) Then
            MyMsg("자산의 사용상태가 [사용]인 경우만 대여가 가능합니다." & ControlChars.NewLine &
                  "현재상태는 [" & GetAssetStateName(assetStatus) & "]입니다.", "")
            Exit Sub
        End If

        ' The parameter string is an empty first field, then the asset code, the same layout as
        ' the repair add path.
        ShowSaveFormLend(modMain_define.enmSaveMode.SM_ADDNEW, "\;" & assetCode)
    End Sub

    Private Function ShowSaveFormLend(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String) As Boolean
        Using f As New frmAssetLendSave(eSaveMode, sParam)
            AddHandler f.OnSaved, AddressOf EventSavedRowLend
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.dgLend.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    Private Sub EventSavedRowLend(eSaveMode As modMain_define.enmSaveMode, frm As System.Windows.Forms.Form, iChangedStateCode As Integer, sChangedStateName As String)
        ' f.txtCode holds the saved lend's code. The single-row refresh re-queries that code
        ' alone.
        Dim f As frmAssetLendSave = frm
        Select Case eSaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW : Call Refresh_Sheet_Row_Lend("a.code =" & f.txtCode.Text, -1)
            Case modMain_define.enmSaveMode.SM_EDIT : Call Refresh_Sheet_Row_Lend("a.code =" & f.txtCode.Text, Me.dgLend.CurrentRow.Index)
        End Select
        ' SM_VIEW leaves the repair grid alone; the repair handler refreshes the history and
        ' recolours the list row on a state change.
        Call EventSavedRowRepair(modMain_define.enmSaveMode.SM_VIEW, Nothing, iChangedStateCode, sChangedStateName)
    End Sub

    Private Sub btnDataLendEdit_Click(sender As Object, e As EventArgs) Handles btnDataLendEdit.Click
        Call DataLendEdit("S")
    End Sub

    Private Sub btnDataLendEnd_Click(sender As Object, e As EventArgs) Handles btnDataLendEnd.Click
        Call DataLendEdit("E")
    End Sub

    Private Sub DataLendEdit(updateSection As String)
        Dim aRow As DataGridViewRow = Me.dgLend.CurrentRow

        If aRow Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' The layout is the lend code, an empty field and the "S" or "E" section letter, as in the
        ' repair edit path.
        ShowSaveFormLend(modMain_define.enmSaveMode.SM_EDIT, aRow.Cells("l_code").Value.ToString & "\;" & "\;" & updateSection)
    End Sub

    Private Sub btnDataLendDel_Click(sender As Object, e As EventArgs) Handles btnDataLendDel.Click
        ' Lends are hard-deleted through DeleteDetailRow. Unlike history, no hidden flag is set.
        DeleteDetailRow(Me.dgLend, "l_code", "asset_lend", "대여내역")
    End Sub

    ' The lend and memo grids work as the repair grid: double click or Enter edits, F4 deletes.
    Private Sub dgLendMemo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgLend.CellDoubleClick, dgMemo.CellDoubleClick
        If e.RowIndex >= 0 Then
            ' Both grids share this handler, and sender decides which edit button fires.
            If sender Is Me.dgLend Then Me.btnDataLendEdit.PerformClick() Else Me.btnDataMemoEdit.PerformClick()
        End If
    End Sub

    Private Sub dgLendMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgLend.KeyDown, dgMemo.KeyDown
        Dim bLend As Boolean = sender Is Me.dgLend
        Select Case e.KeyCode
            ' If picks the lend or memo button from the sender test, so each grid keeps its own
            ' edit and delete actions.
            Case Keys.Enter, Keys.Return : e.Handled = True : Call If(bLend, Me.btnDataLendEdit, Me.btnDataMemoEdit).PerformClick()
            Case Keys.F4 : Call If(bLend, Me.btnDataLendDel, Me.btnDataMemoDel).PerformClick()
        End Select
    End Sub

#End Region

#Region "일정/메모"

    Private Sub Refresh_Detail_Memo(ByVal sCode As String)
        ' Passing Nothing as the row index reloads every memo of the asset through FillDetailGrid.
        Refresh_Sheet_Row_Memo("a.asetcode =" & sCode, Nothing)
    End Sub

    Private Sub Refresh_Sheet_Row_Memo(ByVal sWhere As String, ByVal rowIndex As Integer?)
        Dim sSQL As String = ""

        ' The m_ aliases match the memo grid's column names. Memos are sorted by date, then by
        ' code.
        sSQL &= "SELECT a.code AS m_code, a.regdate AS m_regdate, a.bigo AS m_bigo, u.username AS m_username"
        sSQL &= " FROM asset_memo AS a"
        sSQL &= " LEFT JOIN local_user AS u ON a.reg_ucode = u.code"
        sSQL &= " WHERE " & sWhere
        sSQL &= " ORDER BY a.regdate, a.code"

        FillDetailGrid(Me.dgMemo, sSQL, rowIndex)
    End Sub

    Private Sub btnDataMemoAdd_Click(sender As Object, e As EventArgs) Handles btnDataMemoAdd.Click
        If Me.dgList.CurrentRow Is Nothing Then
            MyMsg("자산 선택후 메모등록이 가능합니다.", "")
            Exit Sub
        End If

        ' A new memo gets an empty first field and then the current list asset's code.
        ShowSaveFormMemo(modMain_define.enmSaveMode.SM_ADDNEW, "\;" & Me.dgList.Item("code", Me.dgList.CurrentRow.Index).Value)
    End Sub

    Private Sub btnDataMemoEdit_Click(sender As Object, e As EventArgs) Handles btnDataMemoEdit.Click
        Dim aRow As DataGridViewRow = Me.dgMemo.CurrentRow

        If aRow Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' frmAssetMemoSave takes the memo code first and the asset code second.
        ShowSaveFormMemo(modMain_define.enmSaveMode.SM_EDIT, aRow.Cells("m_code").Value.ToString & "\;" & Me.dgList.Item("code", Me.dgList.CurrentRow.Index).Value)
    End Sub

    Private Function ShowSaveFormMemo(ByVal eSaveMode As modMain_define.enmSaveMode, ByVal sParam As String) As Boolean
        Using f As New frmAssetMemoSave(eSaveMode, sParam)
            AddHandler f.OnSaved, AddressOf EventSavedRowMemo
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.dgMemo.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Unlike the repair and lend handlers, this one receives no state change. It only writes the
    ''' saved memo into the grid: SM_ADDNEW appends it and SM_EDIT overwrites the current memo row.
    ''' </summary>
    Private Sub EventSavedRowMemo(eSaveMode As modMain_define.enmSaveMode, frm As System.Windows.Forms.Form)
        Dim f As frmAssetMemoSave = frm
        Select Case eSaveMode
            Case modMain_define.enmSaveMode.SM_ADDNEW : Call Refresh_Sheet_Row_Memo("a.code =" & f.txtCode.Text, -1)
            Case modMain_define.enmSaveMode.SM_EDIT : Call Refresh_Sheet_Row_Memo("a.code =" & f.txtCode.Text, Me.dgMemo.CurrentRow.Index)
        End Select
    End Sub

    Private Sub btnDataMemoDel_Click(sender As Object, e As EventArgs) Handles btnDataMemoDel.Click
        ' Memos are hard-deleted through the shared DeleteDetailRow.
        DeleteDetailRow(Me.dgMemo, "m_code", "asset_memo", "메모")
    End Sub

#End Region

#End Region

End Class
