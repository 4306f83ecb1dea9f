' Loads a three-level code hierarchy into a tree view, lets the user search it, add or rename
' nodes through a save dialog, and returns the chosen node to the caller. FindRecords must run
' first: it stores the root code and title, sets the add and edit buttons from the user's
' permission, and builds the tree through Refresh_TreeView and ReaderToTreeView. Double-clicking a
' leaf, pressing Enter in the tree, or the select button all go through SelectData, which fills
' ResultText and closes with OK. Add and edit open frmItemSave, whose OnSaved event updates the
' selected node in place.
Imports System.Data.Common
Public Class frmItemSel
    ''' <summary>
    ''' Set only by SelectData as key, a null character, then caption; stays Nothing when the dialog
    ''' is closed without a selection.
    ''' </summary>
    Private m_sResultText As String

    ''' <summary>
    ''' Each row carries one level-1 code plus optional level-2 and level-3 codes, sorted so that
    ''' repeats are adjacent. A level-1 or level-2 node is added only when its code prefix changes,
    ''' and n1Stepid and n2Stepid hold the index of the newest node at each level so that children
    ''' attach to it. Level-1 codes need at least 4 characters and level-2 codes at least 7, or the
    ''' Substring calls throw.
    ''' </summary>
    Private Sub ReaderToTreeView(ByVal aRs As DbDataReader, ByVal sRootKey As String, ByVal sRootText As String)
        Dim sKey As String
        Dim sCaption As String
        Dim xRoot As TreeNode
        Dim arPCode(1) As String
        Dim n1Stepid As Integer = -1, n2Stepid As Integer = -1

        tvItems.Nodes.Clear()
        tvItems.BeginUpdate()
        ' The placeholder prefix makes the first row open a new level-1 node, unless its code
        ' happens to begin with that text.
        arPCode(0) = "N/A"
        arPCode(1) = "N/A"
        xRoot = tvItems.Nodes.Add(sRootKey, sRootText, "Lv0", "Lv0")
        Do While aRs.Read
            sKey = aRs("code_a").ToString
            sCaption = aRs("cdname_a").ToString
            ' For example, after "I001" has been added, another "I001" row is skipped. A row with
            ' "I002" adds a node, stores "I002" and resets the level-2 prefix, so the first child
            ' under it is always added.
            If Not sKey.StartsWith(arPCode(0)) Then
                xRoot.Nodes.Add(sKey, sCaption)
                arPCode(0) = sKey.Substring(0, 4)
                arPCode(1) = "N/A"
                n1Stepid = n1Stepid + 1
                n2Stepid = -1
            End If
            sKey = aRs("code_b").ToString
            If sKey <> "" Then
                sCaption = aRs("cdname_b").ToString
                ' The prefix is the level-1 code plus three level-2 characters. With "I001" and
                ' "001" it is "I001001", so a "I001002" row adds a node. After a reset it is
                ' "I001N/A", which an ordinary code does not match.
                If Not sKey.StartsWith(arPCode(0) & arPCode(1)) Then
                    xRoot.Nodes(n1Stepid).Nodes.Add(sKey, sCaption)
                    arPCode(1) = sKey.Substring(4, 3)
                    n2Stepid += 1
                End If
                sKey = aRs("code_c").ToString
                If sKey <> "" Then
                    sCaption = aRs("cdname_c").ToString
                    ' Level-3 codes are not repeated across rows, so each one is added to the
                    ' newest level-2 node without a check.
                    xRoot.Nodes(n1Stepid).Nodes(n2Stepid).Nodes.Add(sKey, sCaption)
                End If
            End If

        Loop
        tvItems.ExpandAll()
        tvItems.EndUpdate()
        tvItems.Refresh()
        ' Selects the first level-1 node, or the root when the query returned no rows.
        If tvItems.Nodes(0).FirstNode Is Nothing Then
            tvItems.SelectedNode = tvItems.Nodes(0)
        Else
            tvItems.SelectedNode = tvItems.Nodes(0).FirstNode
        End If
    End Sub


    Private m_sRootCode As String
    Private m_sTitle As String
    Private Sub Refresh_TreeView()
        Dim sSQL As String
        Dim aRs As DbDataReader = Nothing
        Dim sRootText As String = m_sTitle

        sSQL = "SELECT a.code AS code_a, a.cdname AS cdname_a"
        sSQL &= ", b.code AS code_b, b.cdname AS cdname_b"
        sSQL &= ", c.code AS code_c, c.cdname AS cdname_c"
        sSQL &= " FROM (codetree a"
        sSQL &= " LEFT JOIN codetree b ON (a.code = b.pcode and a.lv=1 and b.lv=2))"
        sSQL &= " LEFT JOIN codetree c ON (b.code = c.pcode and c.lv=3)"
        ' Only the first character of the root code filters the rows, with quotes doubled. The
        ' LEFT JOINs keep parents without children, whose child columns read back as empty
        ' strings.
        sSQL &= " WHERE a.code LIKE '" & m_sRootCode.Substring(0, 1).Replace("'", "''") & "%'"
        sSQL &= " AND a.lv=1"
        sSQL &= " ORDER BY a.sortn, b.sortn, c.sortn"
        If gDB.ExecuteReader(sSQL, aRs) Then
            ReaderToTreeView(aRs, m_sRootCode, sRootText)
        End If
        aRs.Close()
    End Sub

    Private Sub tvwItems_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
        Handles tvItems.AfterSelect
        ' FullPath joins captions with the tree's path separator, which is the backslash here, so
        ' the label reads like "Root > Group > Item".
        lblParentPath.Text = e.Node.FullPath.Replace("\", " > ")
    End Sub

    Private Sub btnDataAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnDataAdd.Click
        Call DataAddNew()
    End Sub
    Private Sub DataAddNew()
        Dim xParent As TreeNode = tvItems.SelectedNode

        If xParent Is Nothing Then
            Call MyMsg("추가할 상위분류를 먼저 선택해주세요.", "")
            Exit Sub
        ElseIf xParent.Level = 3 Then
            Call MyMsg("더이상 하위항목을 추가할 수 없습니다." & vbCrLf & vbCrLf & "최대 3단계까지 추가 가능합니다.", "")
            Exit Sub
        End If

        Dim sParam As String

        ' Built as code, then "\;", then title, for example "I001\;Items".
        sParam = xParent.Name
        sParam &= "\;" & m_sTitle
        If Me.ShowSaveForm(enmSaveMode.SM_ADDNEW, sParam) Then
            If Not (tvItems.SelectedNode.IsExpanded) Then tvItems.SelectedNode.Expand()
        End If
    End Sub

    Private Sub btnDataEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnDataEdit.Click
        Call DataEdit()
    End Sub

    Private Sub DataEdit()
        Dim xItem As TreeNode

        xItem = tvItems.SelectedNode
        If xItem Is Nothing Then
            Call MyMsg("수정할 자료를 먼저 선택해주세요.", "")
            Exit Sub
        ElseIf xItem.Level = 0 Then
            Call MyMsg("최상위 항목은 수정할 수 없습니다.", "")
            Exit Sub
        End If

        Dim sParam As String

        sParam = xItem.Name
        sParam &= "\;" & m_sTitle
        Call Me.ShowSaveForm(enmSaveMode.SM_EDIT, sParam)
    End Sub

    Private Sub SelectData()
        Dim item As TreeNode = tvItems.SelectedNode
        If (item Is Nothing) Then
            MessageBox.Show("자료 검색후 선택해 주세요.")
            Exit Sub
        ElseIf item.Level = 0 Then
            MyMsg("최상위 항목은 선택할 수 없습니다.", "")
            Exit Sub
        End If
        ' For example "I001001" & vbNullChar & "Bolts"; callers split ResultText on the null
        ' character.
        m_sResultText = item.Name + vbNullChar + item.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Public Sub New()
        Call InitializeComponent()
        Call CommFrmInit(Me, True)
    End Sub

    Private Function ShowSaveForm(ByVal eSaveMode As enmSaveMode, ByVal sParam As String) As Boolean
        ' EventSavedRow fires while ShowDialog is open, so SelectedNode is still the node that
        ' opened the dialog. Using disposes the save form afterward.
        Using frmSave As New frmItemSave(eSaveMode, sParam)
            AddHandler frmSave.OnSaved, AddressOf EventSavedRow
            If frmSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Return (True)
            Else
                Return (False)
            End If
        End Using
    End Function

    Private Sub EventSavedRow(ByVal eSaveMode As enmSaveMode, ByVal frm As frmItemSave)
        Select Case eSaveMode
            Case enmSaveMode.SM_ADDNEW
                ' The new child takes the entered code as its key, which keeps later lookups and
                ' results consistent with the tree that ReaderToTreeView builds.
                tvItems.SelectedNode.Nodes.Add(frm.txtCode.Text, frm.txtName.Text)
                tvItems.SelectedNode.Expand()
            Case enmSaveMode.SM_EDIT
                tvItems.SelectedNode.Text = frm.txtName.Text
        End Select
    End Sub

    Private Sub frmCustomerSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : btnDataAdd.PerformClick()
            Case Keys.F3 : btnDataEdit.PerformClick()
        End Select
    End Sub

    Public ReadOnly Property ResultText() As String
        Get
            Return m_sResultText
        End Get
    End Property


    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter)) Then
            If (Not txtFind.Text = "") Then
                If Not FindNodeInTreeView(tvItems, tvItems.Nodes, txtFind.Text) Then
                    Call MyMsg("검색된 결과가 없습니다.", "")
                Else
                    tvItems.Select()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searches depth first in tree order and compares case-insensitively as a substring. It
    ''' selects the first match and stops, so later matches are never reached.
    ''' </summary>
    Private Function FindNodeInTreeView(ByVal tv As TreeView, ByVal xNodes As TreeNodeCollection, ByVal sSearchText As String) As Boolean
        Dim xNode As TreeNode
        Dim bFound As Boolean
        Dim sSearch As String

        sSearch = sSearchText.ToUpper
        For Each xNode In xNodes
            If xNode.Text.ToUpper.Contains(sSearch) Then
                tv.SelectedNode = xNode
                Return (True)
            Else
                bFound = FindNodeInTreeView(tv, xNode.Nodes, sSearchText)
                If bFound Then Return (True)
            End If
        Next xNode
        Return (False)

    End Function

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Call Me.Close()
    End Sub

    Private Sub tvItems_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) _
        Handles tvItems.NodeMouseDoubleClick
        ' Nodes with children are not selected by double-click, so only leaves can be picked this
        ' way.
        If e.Node.FirstNode Is Nothing Then
            Call SelectData()
        End If
    End Sub

    Private Sub tvwItems_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tvItems.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Enter)
                ' Marking the key handled stops the tree from processing Enter any further.
                e.Handled = True
                Call SelectData()
        End Select
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Call SelectData()
    End Sub

    ''' <summary>
    ''' Returns 1 when the search word matched a non-root node and SelectData closed the form with
    ''' OK. Otherwise it returns 2, and the form remains for the caller to show.
    ''' </summary>
    Public Function FindRecords(ByVal sFWord As String, ByVal sRootCode As String, ByVal sTitle As String) As Long
        Dim bHasAuth As Boolean
        Dim zAuthKey As String = ""
        Dim nChar As String = sRootCode.Substring(0, 1)

        m_sRootCode = sRootCode
        m_sTitle = sTitle

        ' Any other first character leaves the key empty, so permission is checked for "mnuBase"
        ' alone.
        Select Case nChar
            Case "I" : zAuthKey = "Item"
            Case "Z" : zAuthKey = "Zone"
            Case "D" : zAuthKey = "Dept"
        End Select
        bHasAuth = GetAuthUser("mnuBase" & zAuthKey, True)
        btnDataAdd.Enabled = bHasAuth
        btnDataEdit.Enabled = bHasAuth

        txtFind.Text = sFWord
        Me.Text = m_sTitle & " 검색"

        Call Refresh_TreeView()

        '단일행     1
        '다중행     2
        '검색없슴   3
        FindRecords = 2
        If Not (txtFind.Text = "") Then
            If Not FindNodeInTreeView(tvItems, tvItems.Nodes, txtFind.Text) Then
                Call MyMsg("[" & m_sTitle & "] 검색된 결과가 없습니다.", "")
            ElseIf tvItems.SelectedNode.Level > 0 Then
                FindRecords = 1
                Call SelectData()
            End If
        End If

    End Function
End Class
