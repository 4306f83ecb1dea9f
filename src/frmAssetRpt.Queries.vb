Imports mjCtlDataGridView
Imports mjDBLibBase.mjDBFunc

Partial Public Class frmAssetRpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes only the grid of the selected tab, without the 100-row limit used on first
    ''' display.
    ''' </summary>
    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Refresh_Sheet()
    End Sub

    ''' <summary>
    ''' F5 and F8 go through the buttons' click handlers, so the keys behave exactly like the Query
    ''' and Excel buttons.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                btnQuery.PerformClick()
            Case Keys.F8
                btnExcel.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The first load after the form appears asks for at most 100 rows. Later queries through the
    ''' button return every match.
    ''' </summary>
    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Refresh_Sheet(True)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' SQL_SELECT holds the asset columns shared by all five tabs. Each Refresh_ method appends its
    ''' own aliased columns, then SQL_FROM and its joins, so the tab queries differ only after this
    ''' prefix.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SQL_SELECT = "SELECT a.code, a.assetname, a.modelname, a.serialno, a.spec"
        SQL_SELECT += ", a.bcode, a.usestat, a.buydate, a.buyamount"
        SQL_SELECT += ", ci.cdname AS itemname, cd.cdname AS deptname, cz.cdname AS zonename"
        SQL_SELECT += ", uf.username AS offrname, uu.username"
        SQL_SELECT += ", c.compname, a.bigo"
        ' Adds ufield1 to ufield8, in the same 1-based numbering as the list grid's user-field
        ' columns.
        For i As Integer = 1 To 8
            SQL_SELECT += ",a.ufield" & CStr(i)
        Next

        CommFrmInit(Me, True)

        dgList.SetMijinStyle()
        dgHistory.SetMijinStyle()
        dgRepair.SetMijinStyle()
        dgLend.SetMijinStyle()
        dgMemo.SetMijinStyle()

        ' GetWhereComm treats index 0 of this combo as no status filter.
        FillAssetCodes(cmbAssetStat, True)

    End Sub

    Private Sub txtFindText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress, txtBarcode.KeyPress
        ' Enter in either box runs the query. Setting Handled keeps the key from reaching the text
        ' box.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            btnQuery.PerformClick()
        End If

    End Sub

    Private Sub chkBuyTerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBuyTerm.CheckedChanged
        ' GetWhereComm reads the buy dates only while chkBuyTerm is ticked, and the pickers follow
        ' that state.
        dtpBuyDate1.Enabled = chkBuyTerm.Checked
        dtpBuyDate2.Enabled = chkBuyTerm.Checked
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged

    End Sub

    Private Sub chkHistTerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistTerm.CheckedChanged
        dtpHistDate1.Enabled = chkHistTerm.Checked
        dtpHistDate2.Enabled = chkHistTerm.Checked
    End Sub

    ''' <summary>
    ''' Substring(7) drops "TabPage", so "TabPage3" gives Val("3") - 1 = 2 and runs the repair
    ''' query. A name with no digit there gives Val("") - 1 = -1, and nothing runs.
    ''' </summary>
    Private Sub Refresh_Sheet(Optional ByVal bLimit As Boolean = False)
        ' By the tab's own number (TabPage1-5): Load removes the tabs the user may not see.
        Select Case Val(tabMain.SelectedTab.Name.Substring(7)) - 1
            Case 0
                Refresh_Details(bLimit)
            Case 1
                Refresh_Detail_History(bLimit)
            Case 2
                Refresh_Detail_Repair(bLimit)
            Case 3
                Refresh_Detail_Lend(bLimit)
            Case 4
                Refresh_Detail_Memo(bLimit)
        End Select

    End Sub

    ''' <summary>
    ''' Builds the filters common to every tab, each starting with " AND" so the caller can strip
    ''' the first one. An entered barcode replaces all the other common filters. The result is
    ''' therefore either that single condition or any mix of the rest.
    ''' </summary>
    Private Function GetWhereComm() As String
        Dim s As String = ""

        '바코드가 입력된 경우
        If txtBarcode.Text <> "" Then
            ' Quotes are doubled so a barcode containing ' stays inside the string literal.
            s &= " AND a.bcode='" & Replace(txtBarcode.Text, "'", "''") & "'"
        Else
            If chkBuyTerm.Checked = True Then
                s &= " AND a.buydate BETWEEN '" & dtpBuyDate1.Text & "' AND '" & dtpBuyDate2.Text & "'"
            End If

            If cmbAssetStat.SelectedIndex > 0 Then
                ' The value goes in unquoted, as a number, matching the numeric usestat that the
                ' grids convert with CInt.
                s &= " AND a.usestat=" & cmbAssetStat.SelectedValue
            End If

            If fbItem.Code <> "" Then
                ' GetItemCodeWhere supplies the comparison after the column name. Only the column
                ' name is written here.
                s &= " AND a.itemcode" & GetItemCodeWhere(fbItem.Code, False)
            End If

            If fbZone.Code <> "" Then
                s &= " AND a.zonecode" & GetItemCodeWhere(fbZone.Code, False)
            End If

            If fbDept.Code <> "" Then
                s &= " AND a.deptcode" & GetItemCodeWhere(fbDept.Code, False)
            End If

            If fbCust.Code <> "" Then
                s &= " AND a.custcode='" & fbCust.Code & "'"
            End If

            If fbOffr.Code <> "" Then
                s &= " AND a.offrcode='" & fbOffr.Code & "'"
            End If

            If fbUser.Code <> "" Then
                s &= " AND a.usercode='" & fbUser.Code & "'"
            End If

            If chkHideEndData.Checked Then
                ' When the box is ticked, statuses from 21 upward are excluded.
                s &= " AND a.usestat < 21"
            End If

            '검색값
            If txtFind.Text <> "" Then
                ' The parentheses keep whatever GetFilterSQL returns as one term among the AND
                ' conditions.
                s &= " AND (" & GetFilterSQL(cmbFindKey.SelectedValue, txtFind.Text, cmbFindOP.Text) & ")"
            End If
        End If
        Return s
    End Function

    Private Sub Refresh_Details(Optional ByVal bLimit As Boolean = False)
        Dim sSql, swhere As String
        Dim dSum As Double = 0

        sSql = SQL_SELECT
        sSql &= SQL_FROM
        swhere = GetWhereComm()

        ' Substring(4) removes the leading " AND", so " AND a.usestat=1" becomes " WHERE
        ' a.usestat=1". With no filters, the query has no WHERE.
        If swhere <> "" Then sSql &= " WHERE" & swhere.Substring(4)
        sSql &= " ORDER BY a.code"
        ' LIMIT 100 comes after ORDER BY, so the first-show query keeps the 100 lowest asset
        ' codes.
        If bLimit Then sSql &= " LIMIT 100"

        SqlToDataGrid(gDB, sSql, dgList)
        ' Replaces each numeric usestat with its display name and totals buyamount over the loaded
        ' rows. With the limit, that is at most 100 rows.
        For Each dr As DataGridViewRow In dgList.Rows
            dr.Cells("usestat").Value = _
                GetAssetStateName(CInt(dr.Cells("usestat").Value))

            dSum += dr.Cells("buyamount").Value
        Next

        ' Focus moves to the grid only when rows came back.
        If dgList.RowCount > 0 Then dgList.Select()
        ' Rounds to whole units with thousands separators, so 1234567.4 shows as 1,234,567.
        lblTotal.Text = Format(dSum, "#,##0")
    End Sub

    Private Sub Refresh_Detail_History(Optional ByVal bLimit As Boolean = False)
        Dim sSql, swhere As String

        sSql = SQL_SELECT
        sSql &= ", h.code AS h_code, h.frstdttm AS h_frstdttm, h.histtype AS h_histtype"
        sSql &= ", h.valold AS h_valold, h.valnew AS h_valnew"
        sSql &= ", hu.username AS h_username"
        sSql &= SQL_FROM
        sSql &= " INNER JOIN asset_history AS h ON a.code = h.asetcode"
        sSql &= " LEFT JOIN local_user AS hu ON h.reg_ucode = hu.code"

        swhere = GetWhereComm()
        ' Hidden history rows are always excluded. So swhere is never empty here, and the query
        ' always gets a WHERE.
        swhere &= " AND h.hidden = 0"

        If chkHistTerm.Checked = True Then
            ' The time bounds stretch both dates over whole days, since frstdttm carries a time of
            ' day.
            swhere &= " AND h.frstdttm BETWEEN '" & dtpHistDate1.Text _
                    & " 00:00:00' AND '" & dtpHistDate2.Text & " 23:59:59'"
        End If

        If fbHistUser.Code <> "" Then
            ' This filter matches the user who recorded the history entry.
            swhere &= " AND h.reg_ucode='" & fbHistUser.Code & "'"
        End If

        If cmbHistoryType.SelectedIndex > 0 Then
            ' The combo's text is matched against histtype. Index 0 means every type.
            swhere &= " AND h.histtype='" & cmbHistoryType.Text & "'"
        End If

        If swhere <> "" Then sSql &= " WHERE" & swhere.Substring(4)
        sSql &= " ORDER BY h.code"
        If bLimit Then sSql &= " LIMIT 100"

        ' The h_ prefix is the one this grid's column names use, as in the h_usestat cell read
        ' below.
        SqlToDataGrid(gDB, sSql, dgHistory, "h_")
        For Each dr As DataGridViewRow In dgHistory.Rows
            dr.Cells("h_usestat").Value = _
                GetAssetStateName(CInt(dr.Cells("h_usestat").Value))
        Next

        If dgHistory.RowCount > 0 Then dgHistory.Select()

    End Sub

    Private Sub Refresh_Detail_Repair(Optional ByVal bLimit As Boolean = False)
        Dim sSql, swhere As String, s As String

        sSql = SQL_SELECT
        sSql &= ", r.code AS r_code, r.regdate AS r_regdate, r.regbigo AS r_regbigo"
        sSql &= ", r.enddate AS r_enddate, r.endbigo AS r_endbigo, r.amount AS r_amount"
        sSql &= ", ru.username AS r_username, rc.compname AS r_compname"
        sSql &= SQL_FROM
        sSql &= " INNER JOIN asset_repair AS r ON a.code = r.asetcode"
        sSql &= " LEFT JOIN local_user AS ru ON r.reg_ucode = ru.code"
        sSql &= " LEFT JOIN customer AS rc ON r.custcode = rc.code"

        swhere = GetWhereComm()

        If chkRepairTerm.Checked = True Then
            ' Index 0 filters by request date, and any other index by completion date.
            If cmbRepairTerm.SelectedIndex = 0 Then
                swhere &= " AND r.regdate"
            Else
                swhere &= " AND r.enddate"
            End If

            swhere &= " BETWEEN '" & dtpRepairDate1.Text _
                    & "' AND '" & dtpRepairDate2.Text & "'"
        End If

        If fbRepairUser.Code <> "" Then
            swhere &= " AND r.reg_ucode='" & fbRepairUser.Code & "'"
        End If

        If txtRepairFind.Text <> "" Then
            ' Index 0 searches the request memo, 1 the completion memo and 2 the amount.
            Select Case cmbRepairBigo.SelectedIndex
                Case 0
                    swhere &= " AND r.regbigo LIKE '%" & Replace(txtRepairFind.Text, "'", "''") & "%'"
                Case 1
                    swhere &= " AND r.endbigo LIKE '%" & Replace(txtRepairFind.Text, "'", "''") & "%'"
                Case 2
                    s = GetNumberWhere(txtRepairFind.Text, "수리금액")
                    ' When GetNumberWhere returns an empty string, the refresh stops before
                    ' querying, and the grid keeps its previous rows.
                    If s = "" Then Exit Sub
                    swhere &= " AND r.amount" & s
            End Select
        End If

        If fbRepairCust.Code <> "" Then
            swhere &= " AND r.custcode='" & fbRepairCust.Code & "'"
        End If

        If swhere <> "" Then sSql &= " WHERE" & swhere.Substring(4)
        ' Requests are listed by date, then by row code for rows on the same date.
        sSql &= " ORDER BY r.regdate, r.code"
        If bLimit Then sSql &= " LIMIT 100"

        SqlToDataGrid(gDB, sSql, dgRepair, "r_")

        For Each dr As DataGridViewRow In dgRepair.Rows
            dr.Cells("r_usestat").Value = _
                GetAssetStateName(CInt(dr.Cells("r_usestat").Value))
        Next

        If dgRepair.RowCount > 0 Then dgRepair.Select()

    End Sub

    Private Sub chkRepairTerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRepairTerm.CheckedChanged
        ' The date range and the date-column choice are used only while the box is ticked, so they
        ' are enabled with it.
        cmbRepairTerm.Enabled = chkRepairTerm.Checked
        dtpRepairDate1.Enabled = chkRepairTerm.Checked
        dtpRepairDate2.Enabled = chkRepairTerm.Checked
    End Sub

    Private Sub cmbRepairBigo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRepairBigo.SelectedIndexChanged
        ' Switching to the amount search with an empty box fills in a sample range for the user to
        ' edit.
        If cmbRepairBigo.SelectedIndex = 2 And txtRepairFind.Text = "" Then
            txtRepairFind.Text = "0 ~ 100,000"
        End If
    End Sub

    Private Sub Refresh_Detail_Lend(Optional ByVal bLimit As Boolean = False)
        Dim sSql, swhere As String

        sSql = SQL_SELECT
        sSql &= ", l.code AS l_code, l.regdate AS l_regdate, l.regbigo AS l_regbigo"
        sSql &= ", l.enddate AS l_enddate, l.endbigo AS l_endbigo"
        sSql &= ", lu1.username AS l_username, lc.compname AS l_compname"
        sSql &= ", lu2.username AS l_reguname"
        sSql &= SQL_FROM
        sSql &= " INNER JOIN asset_lend AS l ON a.code = l.asetcode"
        ' local_user is joined twice: lu1 for the borrower and lu2 for the user who registered the
        ' loan.
        sSql &= " LEFT JOIN local_user AS lu1 ON l.usercode = lu1.code"
        sSql &= " LEFT JOIN local_user AS lu2 ON l.reg_ucode = lu2.code"
        sSql &= " LEFT JOIN customer AS lc ON l.custcode = lc.code"

        swhere = GetWhereComm()

        If chkLendTerm.Checked = True Then
            If cmbLendTerm.SelectedIndex = 0 Then
                swhere &= " AND l.regdate"
            Else
                swhere &= " AND l.enddate"
            End If

            swhere &= " BETWEEN '" & dtpLendDate1.Text _
                    & "' AND '" & dtpLendDate2.Text & "'"
        End If

        If fbLendUser.Code <> "" Then
            ' This filter matches the borrower, not the registering user as on the repair and memo
            ' tabs.
            swhere &= " AND l.usercode='" & fbLendUser.Code & "'"
        End If

        If txtLendFind.Text <> "" Then
            ' Only indexes 0 and 1 add a condition. Any other index ignores the search text.
            Select Case cmbLendBigo.SelectedIndex
                Case 0
                    swhere &= " AND l.regbigo LIKE '%" & Replace(txtLendFind.Text, "'", "''") & "%'"
                Case 1
                    swhere &= " AND l.endbigo LIKE '%" & Replace(txtLendFind.Text, "'", "''") & "%'"
            End Select
        End If

        If fbLendCust.Code <> "" Then
            swhere &= " AND l.custcode='" & fbLendCust.Code & "'"
        End If

        If swhere <> "" Then sSql &= " WHERE" & swhere.Substring(4)
        sSql &= " ORDER BY l.regdate, l.code"
        If bLimit Then sSql &= " LIMIT 100"

        SqlToDataGrid(gDB, sSql, dgLend, "l_")

        For Each dr As DataGridViewRow In dgLend.Rows
            dr.Cells("l_usestat").Value = _
                GetAssetStateName(CInt(dr.Cells("l_usestat").Value))
        Next

        If dgLend.RowCount > 0 Then dgLend.Select()

    End Sub

    Private Sub chkLendTerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLendTerm.CheckedChanged
        cmbLendTerm.Enabled = chkLendTerm.Checked
        dtpLendDate1.Enabled = chkLendTerm.Checked
        dtpLendDate2.Enabled = chkLendTerm.Checked
    End Sub

    Private Sub Refresh_Detail_Memo(Optional ByVal bLimit As Boolean = False)
        Dim sSql, swhere As String

        sSql = SQL_SELECT
        sSql &= ", m.regdate AS m_regdate, m.bigo AS m_bigo, mu.username AS m_username"
        sSql &= SQL_FROM
        sSql &= " INNER JOIN asset_memo AS m ON a.code = m.asetcode"
        sSql &= " LEFT JOIN local_user AS mu ON m.reg_ucode = mu.code"

        swhere = GetWhereComm()

        If chkMemoTerm.Checked = True Then
            swhere &= " AND m.regdate BETWEEN '" & dtpMemoDate1.Text _
                    & "' AND '" & dtpMemoDate2.Text & "'"
        End If

        If fbMemoUser.Code <> "" Then
            swhere &= " AND m.reg_ucode='" & fbMemoUser.Code & "'"
        End If

        If txtMemoFind.Text <> "" Then
            ' The memo text is matched anywhere inside m.bigo, with quotes doubled.
            swhere &= " AND m.bigo LIKE '%" & Replace(txtMemoFind.Text, "'", "''") & "%'"
        End If

        If swhere <> "" Then sSql &= " WHERE" & swhere.Substring(4)
        sSql &= " ORDER BY m.regdate, m.code"
        If bLimit Then sSql &= " LIMIT 100"

        SqlToDataGrid(gDB, sSql, dgMemo, "m_")

        For Each dr As DataGridViewRow In dgMemo.Rows
            dr.Cells("m_usestat").Value = _
                GetAssetStateName(CInt(dr.Cells("m_usestat").Value))
        Next

        If dgMemo.RowCount > 0 Then dgMemo.Select()

    End Sub

    Private Sub chkMemoTerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMemoTerm.CheckedChanged
        dtpMemoDate1.Enabled = chkMemoTerm.Checked
        dtpMemoDate2.Enabled = chkMemoTerm.Checked
    End Sub
End Class
