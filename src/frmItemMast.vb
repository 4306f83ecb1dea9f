' Maintains a three-level code tree stored in the codetree table, with one tab each for items,
' zones and departments. Load removes the tabs the user has no rights to, and one tree view and
' top panel are shared: each tab change moves them into the selected tab and reloads the tree from
' a self-joined query. Add and edit open a modal save form whose OnSaved event updates the
' selected node in place. Delete first checks tables that reference the code, then removes the
' node's whole code prefix. Search walks the tree depth-first after the selected node and wraps
' around once.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types

Public Class frmItemMast

    ''' <summary>
    ''' Each reader row is one root-to-leaf path, and rows must arrive grouped by parent. Level-1
    ''' codes are at least 4 characters, and level 2 adds 3 more at positions 4 to 6. A parent is
    ''' added only when the row's code does not start with the remembered prefix. Example: rows
    ''' A001/A001001/A001001001 then A001/A001001/A001001002 add three nodes and then only the last
    ''' leaf under Nodes(i1).Nodes(i2).
    ''' </summary>
    Private Sub ReaderToTreeView(ByVal aRs As System.Data.Common.DbDataReader, sRootKey As String, sRootText As String)
        Dim strCode As String
        Dim strName As String
        Dim rsNode As TreeNode
        Dim RootKey(1) As String
        Dim i1 As Integer = -1 '첫번째 카운트
        Dim i2 As Integer = -1 '두번째 카운트

        tvItems.Nodes.Clear()
        tvItems.BeginUpdate()

        ' "N/A" matches no real code, so the first row always starts a new level-1 node.
        RootKey(0) = "N/A"
        RootKey(1) = "N/A"

        rsNode = tvItems.Nodes.Add(sRootKey, sRootText)

        Do While aRs.Read
            strCode = aRs("code_a").ToString
            strName = aRs("cdname_a").ToString
            If Not strCode.StartsWith(RootKey(0)) Then
                rsNode.Nodes.Add(strCode, strName)
                RootKey(0) = strCode.Substring(0, 4)
                ' Clearing the level-2 segment makes the new parent's first level-2 code count as
                ' new.
                RootKey(1) = "N/A"
                i1 += 1
                i2 = -1
            End If

            strCode = aRs("code_b").ToString

            ' The column is empty when the LEFT JOIN found no child, so a childless level-1 row
            ' adds only its own node.
            If strCode <> "" Then
                strName = aRs("cdname_b").ToString
                If Not strCode.StartsWith(RootKey(0) & RootKey(1)) Then
                    rsNode.Nodes(i1).Nodes.Add(strCode, strName)
                    RootKey(1) = strCode.Substring(4, 3)
                    i2 += 1
                End If

                strCode = aRs("code_c").ToString
                If strCode <> "" Then
                    strName = aRs("cdname_c").ToString
                    rsNode.Nodes(i1).Nodes(i2).Nodes.Add(strCode, strName)
                End If
            End If
        Loop

        tvItems.ExpandAll()
        tvItems.EndUpdate()
        tvItems.Refresh()
        ' Selects the root, so the path label and the search start from a known node.
        tvItems.SelectedNode = tvItems.Nodes(0)
    End Sub
    Private Sub Refresh_TreeView()
        Dim sSQL As String
        Dim aRs As System.Data.Common.DbDataReader = Nothing
        Dim sRootKey As String
        Dim sRootText As String

        ' The tab's Tag gives the root key; its first character is the LIKE prefix that keeps only
        ' this category's level-1 codes.
        sRootKey = tabMain.SelectedTab.Tag
        sRootText = tabMain.SelectedTab.Text.Substring(0, 2) & "코드"

        sSQL = "SELECT a.code AS code_a, a.cdname AS cdname_a"
        sSQL &= ", b.code AS code_b, b.cdname AS cdname_b"
        sSQL &= ", c.code AS code_c, c.cdname AS cdname_c"
        sSQL &= " FROM (codetree a"
        ' The level conditions sit inside the ON clauses so the LEFT JOINs still return level-1
        ' and level-2 codes that have no children.
        sSQL &= " LEFT JOIN codetree b ON (a.code = b.pcode and a.lv=1 and b.lv=2))"
        sSQL &= " LEFT JOIN codetree c ON (b.code = c.pcode and c.lv=3)"
        sSQL &= " WHERE a.code LIKE '" & sRootKey.Substring(0, 1) & "%'"
        sSQL &= " AND a.lv=1"
        ' This ordering gives ReaderToTreeView the grouped rows that its index-based node lookup
        ' needs.
        sSQL &= " ORDER BY a.sortn, b.sortn, c.sortn"

        If gDB.ExecuteReader(sSQL, aRs) Then
            ReaderToTreeView(aRs, sRootKey, sRootText)
        End If

        aRs.Close()
    End Sub
    Private Sub tvwItems_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvItems.AfterSelect
        ' FullPath joins node texts with the tree's path separator, and here that separator is
        ' replaced for display.
        lblParentPath.Text = e.Node.FullPath.Replace("\", " > ")
    End Sub
    Private Sub btnDataAdd_Click(sender As Object, e As EventArgs) Handles btnDataAdd.Click
        DataAddNew()
    End Sub
    Private Sub DataAddNew()
        Dim aNode As TreeNode = tvItems.SelectedNode

        If aNode Is Nothing Then
            MyMsg("추가할 상위분류를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' Level 0 is the root, so a level-3 node is the deepest code and can take no child.
        If aNode.Level = 3 Then
            MyMsg("더이상 하위항목을 추가할 수 없습니다." & vbNewLine & vbNewLine & _
                  "최대 3단계까지 추가 가능합니다.", "")
            Exit Sub
        End If

        Dim sParam As String

        ' The save form gets the parent key and the tab's two-character category, joined with
        ' "\;".
        sParam = aNode.Name
        sParam &= "\;" & tabMain.SelectedTab.Text.Substring(0, 2)
        If ShowSaveForm(enmSaveMode.SM_ADDNEW, sParam) Then
            If Not tvItems.SelectedNode.IsExpanded Then tvItems.SelectedNode.Expand()
        End If

    End Sub
    Private Sub btnDataEdit_Click(sender As Object, e As EventArgs) Handles btnDataEdit.Click
        DataEdit()
    End Sub
    Private Sub DataEdit()
        Dim aNode As TreeNode = tvItems.SelectedNode
        Dim sParam As String

        If aNode Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        ' The root is built from the tab itself and is not a codetree row.
        If aNode.Level = 0 Then
            MyMsg("최상위 항목은 수정할 수 없습니다.", "")
            Exit Sub
        End If

        sParam = aNode.Name
        sParam &= "\;" & tabMain.SelectedTab.Text.Substring(0, 2)
        ShowSaveForm(enmSaveMode.SM_EDIT, sParam)

    End Sub
    Private Sub btnDataDel_Click(sender As Object, e As EventArgs) Handles btnDataDel.Click
        DataDelete()
    End Sub
    Private Sub DataDelete()
        Dim aNode As TreeNode = tvItems.SelectedNode
        Dim sSQL As String
        Dim sCode As String
        Dim sField As String = ""

        If aNode Is Nothing Then
            MyMsg("삭제할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        If aNode.Level = 0 Then
            MyMsg("최상위 항목은 삭제할 수 없습니다.", "")
            Exit Sub
        End If

        If MyYesNo("『" & aNode.Text & "』 을(를) 정말로 삭제 하시겠습니까?", "", False) = DialogResult.No Then
            Exit Sub
        End If

        ' The prefix length follows the 4+3+3 code layout: Level*3+1 gives 4, 7 or 10 characters.
        ' With "%", LIKE matches the node and all its descendants. Example: the level-2 node
        ' A001002 gives A001002%.
        sCode = aNode.Name.Substring(0, aNode.Level * 3 + 1) & "%"

        ' By the tab itself: Load removes the tabs the user may not see, which shifts the indexes.
        Select Case tabMain.SelectedTab.Name
            Case "tpgItem"
                sField = "itemcode"
            Case "tpgZone"
                sField = "zonecode"
            Case "tpgDept"
                sField = "deptcode"
                ' Only departments are also checked against user records before the shared assets
                ' check.
                If ExistForeignData("local_user", sField, sCode, True, "사원정보", True, "", True) Then
                    Exit Sub
                End If
        End Select

        If ExistForeignData("assets", sField, sCode, True, "고정자산", True, "", True) Then
            Exit Sub
        End If

        sSQL = "delete from codetree"
        ' Single quotes are doubled so the code stays inside the SQL literal.
        sSQL &= " where code like '" & sCode.Replace("'", "''") & "'"

        ' Zero rows affected is treated as failure, and the tree node is then left in place.
        If gDB.ExecuteNonQuery(sSQL) <= 0 Then
            MyMsg("자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다.", "")
            Exit Sub
        End If

        ' The node is removed only after the database delete succeeds, so the tree matches the
        ' table.
        aNode.Remove()
    End Sub
    Private Sub frmItems_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnDataAdd.PerformClick()
            Case Keys.F3
                btnDataEdit.PerformClick()
            Case Keys.F4
                btnDataDel.PerformClick()
        End Select
    End Sub
    Private Sub frmItemMast_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not GetAuthUser("mnuBaseItem", False) Then
            tabMain.TabPages.Remove(tpgItem)
        End If
        If Not GetAuthUser("mnuBaseZone", False) Then
            tabMain.TabPages.Remove(tpgZone)
        End If
        If Not GetAuthUser("mnuBaseDept", False) Then
            tabMain.TabPages.Remove(tpgDept)
        End If
        ' Under Mono removing the selected tab raises no SelectedIndexChanged, so the shared tree is moved here.
        If tvItems.Parent IsNot tabMain.SelectedTab Then ShowSelectedTab(tabMain) : tabMain_SelectedIndexChanged(tabMain, EventArgs.Empty)
        AuthWriteable()
    End Sub
    Private Sub frmItems_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The tree is first filled on Shown, after Load has settled which tab is selected.
        Refresh_TreeView()
    End Sub

    ''' <summary>
    ''' Returns True only when the dialog closes with OK. The handler lets the save form update the
    ''' tree while it is still open, and Using disposes the form afterwards.
    ''' </summary>
    Private Function ShowSaveForm(eSaveMode As enmSaveMode, sParam As String) As Boolean
        Using aForm As New frmItemSave(eSaveMode, sParam)
            AddHandler aForm.OnSaved, AddressOf EventSavedRow

            If aForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                tvItems.Select()
                Return True
            Else
                Return False
            End If
        End Using
    End Function
    ''' <summary>
    ''' Relies on the node that was selected when the save form opened. A new child is keyed by the
    ''' entered code, and an edit changes only the text, never the key.
    ''' </summary>
    Private Sub EventSavedRow(eSaveMode As enmSaveMode, frm As frmItemSave)
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                tvItems.SelectedNode.Nodes.Add(frm.txtCode.Text, frm.txtName.Text)
                tvItems.SelectedNode.Expand()
            Case enmSaveMode.SM_EDIT
                tvItems.SelectedNode.Text = frm.txtName.Text
        End Select
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub txtFind_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFind.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtFind.Text = "" Then
                Return
            End If

            Dim sTxt As String
            Dim sFrom As TreeNode

            ' Both the search text and the node texts are upper-cased, so matching ignores case.
            sTxt = txtFind.Text.ToUpper

            If tvItems.SelectedNode Is Nothing OrElse tvItems.SelectedNode.Level = 0 Then
                sFrom = Nothing
            Else
                sFrom = tvItems.SelectedNode
            End If

            ' The first pass searches after sFrom. If nothing is found, a second pass starts from
            ' the top. With no start node, one miss already covers the whole tree, so the message
            ' is shown.
            For i As Integer = 1 To 2
                If FindNodeInTreeView(tvItems, tvItems.Nodes(0).Nodes, sTxt, sFrom) Then
                    Exit For
                End If
                If sFrom Is Nothing Then
                    MyMsg("검색된 결과가 없습니다.", "")
                    Return
                End If
                sFrom = Nothing
            Next
        End If
    End Sub
    ''' <summary>
    ''' Pre-order depth-first search over the level-1 nodes and below. With a start node, a match
    ''' counts only if its Name compares greater than the start node's Name. Children are still
    ''' searched when their parent text matches but fails that test.
    ''' </summary>
    Private Function FindNodeInTreeView(tv As TreeView, xNodes As TreeNodeCollection, sSearchText As String, startNode As TreeNode) As Boolean
        For i As Integer = 0 To xNodes.Count - 1
            If xNodes(i).Text.ToUpper.Contains(sSearchText) Then
                If startNode Is Nothing Then
                    tv.SelectedNode = xNodes(i)
                    Return True
                Else
                    If xNodes(i).Name > startNode.Name Then
                        tv.SelectedNode = xNodes(i)
                        Return True
                    End If
                End If
            End If
            If xNodes(i).Nodes.Count > 0 Then
                If FindNodeInTreeView(tv, xNodes(i).Nodes, sSearchText, startNode) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    Private Sub tvwItems_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tvItems.KeyPress
        Select Case e.KeyChar
            Case ChrW(Keys.Enter)
                ' Handled stops Enter from getting default key processing. PerformClick, as F3 does,
                ' follows the write permission.
                e.Handled = True
                btnDataEdit.PerformClick()
        End Select
    End Sub
    Private Sub tabMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabMain.SelectedIndexChanged
        ' Button rights are set for the new tab before the shared controls move and the tree
        ' reloads.
        AuthWriteable()
        tvItems.Parent = tabMain.SelectedTab
        pnlListTop.Parent = tabMain.SelectedTab
        Refresh_TreeView()
    End Sub
    Private Sub AuthWriteable()
        Dim bAuth As Boolean

        ' The tab name without its three-character prefix gives the menu key, so tpgItem becomes
        ' mnuBaseItem, the same key that Load checks.
        bAuth = GetAuthUser("mnuBase" & tabMain.SelectedTab.Name.Substring(3), True)
        btnDataAdd.Enabled = bAuth
        btnDataEdit.Enabled = bAuth
        btnDataDel.Enabled = bAuth
    End Sub
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        CommFrmInit(Me, True)

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    Private Sub btnOrd_Click(sender As Object, e As EventArgs) Handles btnOrd.Click
        Dim aNode As TreeNode = tvItems.SelectedNode

        If aNode Is Nothing Then
            MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        End If

        If aNode.Level = 0 Then
            MyMsg("최상위 항목은 순서를 변경할 수 없습니다.", "")
            Exit Sub
        End If

        ' Reordering needs at least two siblings under the same parent.
        If aNode.Parent.GetNodeCount(False) < 2 Then
            MyMsg("동일 계층에 등록된 항목이 2개이상일 경우 순서변경이 가능합니다.", "")
            Exit Sub
        End If

        Dim aForm As New frmItemSort
        ' The sort form is given the parent key and the selected key. Because tree order comes
        ' from sortn, the whole tree is reloaded after OK.
        aForm.Refresh_TreeView(aNode.Parent.Name, aNode.Name)

        If aForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Refresh_TreeView()
        End If
    End Sub
End Class
