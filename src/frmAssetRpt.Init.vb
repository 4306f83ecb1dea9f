' Sets up the asset report form and exports its grids to Excel. On load, each report tab the user
' lacks permission for is removed, then the selected tab is shown and the controls are
' initialized. InitControls takes column captions from the g_RenFids and g_AddFids field
' definitions and builds the search-key combo from them. It then fills the filter combos and calls
' InitGrid. The Excel button exports the grid on the current tab, after the user confirms and a
' registry check finds Excel.
Imports mjLib
Imports mjPDA
Imports mjCtlFunc
Imports mjDBLibBase
Imports mjCtlDataGridView.modDataGridView

Partial Public Class frmAssetRpt
    Inherits System.Windows.Forms.Form

    Private Sub frmAssetRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tabs are removed by separate checks, so any subset may remain; later code finds a tab by
        ' its name, not its index.
        If Not GetAuthUser("mnuAssetRpt", False) Then
            tabMain.TabPages.Remove(TabPage1)
        End If
        If Not GetAuthUser("mnuAssetHistoryRpt", False) Then
            tabMain.TabPages.Remove(TabPage2)
        End If
        If Not GetAuthUser("mnuAssetRepairRpt", False) Then
            tabMain.TabPages.Remove(TabPage3)
        End If
        If Not GetAuthUser("mnuAssetLendRpt", False) Then
            tabMain.TabPages.Remove(TabPage4)
        End If
        If Not GetAuthUser("mnuAssetMemoRpt", False) Then
            tabMain.TabPages.Remove(TabPage5)
        End If
        ' This runs after the removals, so it only sees the tabs that remain.
        ShowSelectedTab(tabMain)
        InitControls()
    End Sub

    Private Sub InitControls()
        ' Indexes 0 to 2 of g_RenFids rename the same field in all five grids; each grid except
        ' dgList marks its copy with its own prefix.
        For i As Integer = 1 To 3
            dgList.Columns(g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
            dgHistory.Columns("h_" & g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
            dgRepair.Columns("r_" & g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
            dgLend.Columns("l_" & g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
            dgMemo.Columns("m_" & g_RenFids(i - 1).fieldName).HeaderText = g_RenFids(i - 1).itemName
        Next
        For i As Integer = 1 To 8
            ' Hidden extra fields are hidden only in dgList; the other grids are left as they are.
            If Not g_AddFids(i - 1).isShown Then
                dgList.Columns("ufield" & i).Visible = False
            Else
                dgList.Columns("ufield" & i).HeaderText = g_AddFids(i - 1).itemName
            End If
        Next
        ' The search keys are five fixed columns under alias "a", followed by only the shown
        ' ufields.
        Dim arrValue As ArrayList = New ArrayList()
        arrValue.Add(New ValueDesc("a.assetname", "자산명"))
        arrValue.Add(New ValueDesc("a.modelname", g_RenFids(0).itemName))
        arrValue.Add(New ValueDesc("a.serialno", g_RenFids(1).itemName))
        arrValue.Add(New ValueDesc("a.spec", g_RenFids(2).itemName))
        arrValue.Add(New ValueDesc("a.bigo", "비고"))
        For i As Integer = 1 To 8
            If g_AddFids(i - 1).isShown Then
                arrValue.Add(New ValueDesc("a.ufield" & i, g_AddFids(i - 1).itemName))
            End If
        Next
        BindFindKeyCombo(cmbFindKey, arrValue, 0)
        FillFindOP(cmbFindOP, 0)

        FillAssetHistoryTypes(cmbHistoryType, True)

        ' Setting index 0 throws if a combo has no items, so these combos must already hold items.
        cmbRepairTerm.SelectedIndex = 0
        cmbRepairBigo.SelectedIndex = 0
        cmbLendTerm.SelectedIndex = 0
        cmbLendBigo.SelectedIndex = 0

        InitGrid()
    End Sub

    Private Sub InitGrid()
        GridFormatNumber(buyamount, 0)
        GridFormatNumber(h_buyamount, 0)
        GridFormatNumber(r_buyamount, 0)
        GridFormatNumber(l_buyamount, 0)
        GridFormatNumber(m_buyamount, 0)
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
            Exit Sub
        End If
        ' GetValue returns Nothing when the CurVer key does not exist.
        Dim regVer As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If regVer Is Nothing Or regVer = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "")
            Exit Sub
        End If
        ' The case numbers follow the tabs TabPage1-5 (list, history, repair, loan, memo), whichever are shown.
        Select Case Val(tabMain.SelectedTab.Name.Substring(7)) - 1
            Case 0
                dgList.ExportToExcel()
            Case 1
                dgHistory.ExportToExcel()
            Case 2
                dgRepair.ExportToExcel()
            Case 3
                dgLend.ExportToExcel()
            Case 4
                dgMemo.ExportToExcel()
            ' Substring(7) drops "TabPage", so TabPage3 gives 3 - 1 = 2 and exports dgRepair; a
            ' name not ending in 1 to 5 lands here.
            Case Else
                MyMsg("정의되지 않은 오류입니다. 고객센터에 문의바랍니다.", "")
        End Select
    End Sub

End Class
