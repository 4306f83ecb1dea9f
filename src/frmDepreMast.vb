' Loads assets with their depreciation settings into an editable grid, lets the user change
' depreciation codes one row at a time or in bulk, recomputes the depreciation rate and amount,
' and writes changed rows back to the assets table. Two pieces of state tie the handlers together.
' The hidden "rowtag" column holds "t" on rows that need saving, and the ignoreChanged flag stops
' dgList_CellValueChanged from reacting while the code itself fills or rewrites cells. Edits flow
' from the grid events into ChangeDepreCode and the two Calc functions. btnSave_Click and the
' closing prompt then read back the tagged rows.
Option Explicit On

Imports mjLib.modTrans

Public Class frmDepreMast
    Private mFrmSave As frmAuthSave

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Refresh_Sheet()
    End Sub

    ''' <summary>
    ''' F5 goes through btnQuery.PerformClick, so the keyboard and the button share one refresh path
    ''' in btnQuery_Click.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                btnQuery.PerformClick()

        End Select
    End Sub

    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
    End Sub

    ''' <summary>
    ''' Without the base permission, the save, batch and code controls are disabled and the editable
    ''' columns are read-only. FormClosing also reads btnSave.Enabled to skip its unsaved-changes
    ''' prompt for such users.
    ''' </summary>
    Private Sub InitControl()
        If Not GetAuthUser("mnuBaseAuth", True) Then
            btnSave.Enabled = False
            btnBatch.Enabled = False
            cmbDepre.Enabled = False

            dgList.Columns("dep_skip").ReadOnly = True
            dgList.Columns("buydate").ReadOnly = True
            dgList.Columns("buyamount").ReadOnly = True
            dgList.Columns("dep_code").ReadOnly = True
            dgList.Columns("dep_years").ReadOnly = True
            dgList.Columns("dep_last").ReadOnly = True
        End If

        modMain.FillDepreCodes(cmbDepre, False)

        InitGrid()
    End Sub

    ''' <summary>
    ''' While True, dgList_CellValueChanged returns before tagging the row. It is set around bulk
    ''' loads and around code that writes cells, so that only user edits mark a row as changed.
    ''' </summary>
    Private ignoreChanged As Boolean
    Private Sub Refresh_Sheet()
        Dim strSQL As String
        ' Filling the grid raises CellValueChanged for each cell. Without the flag, every loaded
        ' row would be tagged "t" and closing would always prompt.
        ignoreChanged = True

        strSQL = "SELECT a.code, a.assetname, a.buydate, a.buyamount"
        strSQL += ", d.dep_type, d.dec_round"
        ' The empty rowtag column gives each loaded row a blank "changed" marker that the grid
        ' handlers later set to "t".
        strSQL += ", c1.cdname AS itemname, c2.cdname AS dep_type_text, '' AS rowtag"
        strSQL += ", a.dep_skip, a.dep_code, a.dep_years, a.dep_last, a.dep_rate, a.dep_amt"
        strSQL += " FROM assets AS a"
        ' The INNER JOIN keeps only assets whose itemcode exists in codetree. The LEFT JOINs keep
        ' assets with no matching depreciation code, leaving dep_type and dec_round empty for
        ' them.
        strSQL += " INNER JOIN codetree AS c1 ON a.itemcode = c1.code"
        strSQL += " LEFT JOIN depre_codes AS d ON a.dep_code = d.code"
        strSQL += " LEFT JOIN codebases AS c2 ON d.dep_type = c2.code AND c2.cdediv='003'"
        ' An empty item filter lists every asset.
        If Not fbItem.Code = "" Then
            strSQL += " WHERE a.itemcode" + GetItemCodeWhere(fbItem.Code, False)
        End If
        strSQL += " ORDER BY a.code"

        Call mjCtlDataGridView.modDataGridView.SqlToDataGrid(gDB, strSQL, dgList, "")
        ignoreChanged = False
    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call modMain.CommFrmInit(Me, True)
        dgList.SetMijinStyle()
        ' An empty style is what .NET makes of Nothing here; Mono keeps Nothing and fails painting every second row.
        dgList.AlternatingRowsDefaultCellStyle = New DataGridViewCellStyle
    End Sub

    ''' <summary>
    ''' Binds the dep_code combo column to depre_codes and inserts a blank entry with code 0 at the
    ''' top. The other handlers treat 0 as "no depreciation code".
    ''' </summary>
    Private Sub InitGrid()
        Dim strSql As String = ""
        strSql += "SELECT code, cdname"
        strSql += " FROM depre_codes"
        strSql += " ORDER BY code"
        Dim dt As DataTable = gDB.GetDataTable(strSql)

        Dim row As DataRow = dt.NewRow()
        row("code") = 0
        row("cdname") = " "
        dt.Rows.InsertAt(row, 0)

        If Not dt Is Nothing Then
            With dep_code
                .DataSource = dt
                .DisplayMember = "cdname"
                .ValueMember = "code"
            End With
        End If

        Call mjCtlDataGridView.modDataGridView.GridFormatNumber(buyamount, 0)
        Call mjCtlDataGridView.modDataGridView.GridFormatNumber(dep_years, 0)
        Call mjCtlDataGridView.modDataGridView.GridFormatNumber(dep_last, 0)
        ' Three decimals for dep_rate match the three places CalcDepreRate rounds to.
        Call mjCtlDataGridView.modDataGridView.GridFormatNumber(dep_rate, 3)
        Call mjCtlDataGridView.modDataGridView.GridFormatNumber(dep_amt, 0)
    End Sub

    ''' <summary>
    ''' Builds and runs one UPDATE per row tagged "t", using that row's cell values. An empty
    ''' dep_years is stored as NULL, and an empty rate or amount is stored as 0, since
    ''' ChangeDepreCode blanks those cells when the code is cleared.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim cnt As Integer = 0
        Dim strSQL As String

        For Each dr As DataGridViewRow In dgList.Rows
            If dr.Cells("rowtag").Value <> "t" Then Continue For   'Data Changed

            cnt += 1

            strSQL = "UPDATE assets SET"
            strSQL += " dep_skip = " & dr.Cells("dep_skip").Value
            strSQL += ",dep_code = " & CInt(dr.Cells("dep_code").Value)
            strSQL += ",dep_years = " & If(dr.Cells("dep_years").Value.ToString = "", "NULL", CInt(dr.Cells("dep_years").Value).ToString())
            strSQL += ",dep_last = " & CDec(dr.Cells("dep_last").Value)
            strSQL += ",dep_rate = " & If(dr.Cells("dep_rate").Value.ToString = "", "0", CDbl(dr.Cells("dep_rate").Value).ToString())
            strSQL += ",dep_amt = " & If(dr.Cells("dep_amt").Value.ToString = "", "0", CDbl(dr.Cells("dep_amt").Value).ToString())
            strSQL += ",buyamount = " & CDec(dr.Cells("buyamount").Value)
            strSQL += " WHERE code = " & dr.Cells("code").Value

            gDB.ExecuteNonQuery(strSQL)

            ' Clearing the tag after each update means a second save, or the closing check, no
            ' longer sees this row as changed.
            dr.Cells("rowtag").Value = ""
        Next

        If cnt = 0 Then
            MyMsg("수정된 내용이 없습니다.", "")
        Else
            mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")
        End If

    End Sub

    Private Sub frmAuthMast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim answer As DialogResult

        ' Users who cannot save are never asked to save.
        If Not btnSave.Enabled Then Exit Sub

        ' Stops at the first tagged row, so the user gets one prompt however many rows changed.
        ' Yes saves every tagged row, No closes and discards the changes, and Cancel keeps the
        ' form open.
        For Each dr As DataGridViewRow In dgList.Rows
            'Data이 변경되었는지 확인한다.
            If dr.Cells("rowtag").Value <> "t" Then Continue For

            answer = MyYesNoCancel("변경사항이 저장되지 않았습니다." & vbNewLine & vbNewLine & "지금 저장하시겠습니까?", "저장확인", MessageBoxDefaultButton.Button3)

            Select Case answer
                Case DialogResult.Yes
                    btnSave.PerformClick()

                Case DialogResult.Cancel
                    e.Cancel = True
            End Select

            Exit For   'Data Changed
        Next

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

        Dim excelTest As Object
        ' Excel is treated as installed when the CurVer value of the Excel.Application ProgID
        ' under HKEY_CLASSES_ROOT is present and not empty.
        excelTest = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If excelTest Is Nothing Or excelTest = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbNewLine _
                  & "설치 후 진행바랍니다.", "")
            Exit Sub
        End If

        dgList.ExportToExcel()
    End Sub

    ''' <summary>
    ''' The grid reuses its editing controls, so each handler is removed before it is added.
    ''' Otherwise it would be attached again on every edit and run several times per event.
    ''' </summary>
    Private Sub dgList_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgList.EditingControlShowing
        If e.Control.GetType = GetType(DataGridViewComboBoxEditingControl) Then
            With CType(e.Control, System.Windows.Forms.ComboBox)
                RemoveHandler .SelectionChangeCommitted, AddressOf cboOnSelectionChangeCommitted
                AddHandler .SelectionChangeCommitted, AddressOf cboOnSelectionChangeCommitted
            End With
        ElseIf TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            RemoveHandler e.Control.Validating, AddressOf TxtOnValidating
            AddHandler e.Control.Validating, AddressOf TxtOnValidating
        End If

    End Sub

    ''' <summary>
    ''' Non-numeric text cancels validation and keeps the user in the cell. Numeric text is
    ''' rewritten with thousands separators and no decimals, so "1234567" becomes "1,234,567".
    ''' </summary>
    Private Sub TxtOnValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

        If Not IsNumeric(txt.Text) Then
            e.Cancel = True
        Else
            txt.Text = String.Format("{0:#,##0}", CDec(txt.Text))
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires when the user picks an item, before the grid commits it to
    ''' the cell, so the chosen code is taken from the combo itself and applied to the current row.
    ''' </summary>
    Private Sub cboOnSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cbo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)

        ChangeDepreCode(CInt(cbo.SelectedValue), dgList.CurrentRow)
    End Sub
    ''' <summary>
    ''' Only for declining-balance types (dep_type other than 0): rate = 1 − (last/buy)^(1/years).
    ''' For example, buy 1,000,000, last 50,000 and 5 years give 1 − 0.05^0.2 ≈ 0.45073.
    ''' Straight-line types and a zero buy amount return 0. Callers skip rows with a zero life,
    ''' because 1/iYears would divide by zero.
    ''' </summary>
    Private Function CalcDepreRate(ByVal dep_type As Integer, ByVal fBuyAmt As Double, ByVal fLastAmt As Double, ByVal iYears As Integer, ByVal iDecRound As Integer) As Double
        Dim result As Double

        If fBuyAmt = 0 Then
            result = 0
        ElseIf dep_type = 0 Then
            result = 0
        Else
            Dim rate As Decimal = CDec(1 - (fLastAmt / fBuyAmt) ^ (1 / iYears))

            ' Before rounding to three places, mode 1 adds 0.0005 and mode 2 subtracts it, which
            ' shifts the result up or down. For 0.45073, mode 0 gives 0.451, mode 1 (0.45123)
            ' gives 0.451, and mode 2 (0.45023) gives 0.450.
            Select Case iDecRound
                Case 1
                    rate += 0.0005
                Case 2
                    rate -= 0.0005
                Case 0
            End Select

            result = CDbl(Decimal.Round(rate, 3, MidpointRounding.AwayFromZero))
        End If

        Return result
    End Function

    ''' <summary>
    ''' Only for straight-line types (dep_type 0): yearly amount = (buy − last) / years, rounded to
    ''' a whole number with halves away from zero. For example, 1,000,000 with 0 left over 3 years
    ''' gives 333,333. Declining-balance types return 0, because they carry a rate instead.
    ''' </summary>
    Private Function CalcDepreAmt(ByVal dep_type As Integer, ByVal fBuyAmt As Double, ByVal fLastAmt As Double, ByVal iYears As Integer) As Double
        Dim result As Double

        If fBuyAmt = 0 Then
            result = 0
        ElseIf dep_type = 0 Then
            result = CDbl(Decimal.Round(CDec((fBuyAmt - fLastAmt) / iYears), 0, MidpointRounding.AwayFromZero))
        Else
            result = 0
        End If

        Return result
    End Function

    Private Sub dgList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellValueChanged
        ' Header changes and the rowtag column's own change are ignored. Without the rowtag check,
        ' writing "t" below would re-enter this handler.
        If e.RowIndex < 0 Then Exit Sub
        If dgList.Columns(e.ColumnIndex).Name = "rowtag" Then Exit Sub

        If ignoreChanged Then Exit Sub

        ' The row is tagged before any checks, so it counts as changed even when the missing-code
        ' message is shown below.
        dgList("rowtag", e.RowIndex).Value = "t"

        ' 변경이 된 경우 처리..
        Select Case dgList.Columns(e.ColumnIndex).Name
            Case "dep_years", "dep_last", "buyamount"
                If dgList("dep_code", e.RowIndex).Value = 0 Then
                    MyMsg("계정과목을 먼저 입력하셔야 합니다.", "")

                    Exit Sub
                End If

                ' An empty or zero life means nothing can be derived, and it would divide by zero in the
                ' formulas.
                If Not dgList("dep_years", e.RowIndex).Value.ToString() = "" AndAlso CInt(dgList("dep_years", e.RowIndex).Value) <> 0 Then
                    Dim dec_round As Integer

                    If dgList("dec_round", e.RowIndex).Value.ToString() = "" Then
                        dec_round = 0
                    Else
                        dec_round = CInt(dgList("dec_round", e.RowIndex).Value)
                    End If

                    ' Guards the dep_rate and dep_amt writes so they do not re-enter this handler
                    ' and re-tag the row.
                    ignoreChanged = True

                    dgList.CurrentRow.Cells("dep_rate").Value = CalcDepreRate(CInt(dgList("dep_type", e.RowIndex).Value) _
                                                                                , CDbl(dgList("buyamount", e.RowIndex).Value) _
                                                                                , CDbl(dgList("dep_last", e.RowIndex).Value) _
                                                                                , CInt(dgList("dep_years", e.RowIndex).Value) _
                                                  , dec_round)

                    dgList.CurrentRow.Cells("dep_amt").Value = CalcDepreAmt(CInt(dgList("dep_type", e.RowIndex).Value) _
                                                                                , CDbl(dgList("buyamount", e.RowIndex).Value) _
                                                                                , CDbl(dgList("dep_last", e.RowIndex).Value) _
                                                                                , CInt(dgList("dep_years", e.RowIndex).Value))

                    ignoreChanged = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' A stored rate or amount of 0 is shown as a blank cell. A dep_skip value of 1 or True paints
    ''' the whole row orange. Color.Empty otherwise lets the row fall back to the grid's default and
    ''' alternating styles.
    ''' </summary>
    Private Sub dgList_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgList.CellFormatting
        Select Case dgList.Columns(e.ColumnIndex).Name
            Case "dep_rate", "dep_amt"
                If Not e.Value.ToString() = "" AndAlso e.Value = 0 Then
                    e.Value = ""
                End If

            Case "dep_skip"
                If e.Value = 1 OrElse e.Value = True Then
                    dgList.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Orange
                Else
                    dgList.Rows(e.RowIndex).DefaultCellStyle.BackColor = New Color()
                End If

            Case Else
                Exit Sub

        End Select
    End Sub

    Private Sub btnBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatch.Click
        ' The batch needs loaded rows and a real code. Code 0 is the blank entry.
        If dgList.RowCount = 0 OrElse cmbDepre.SelectedValue Is Nothing OrElse cmbDepre.SelectedValue <= 0 Then
            MyMsg("먼저 자료조회 후 일괄적용할 계정을 선택하십시요.", "")

            Exit Sub
        End If

        If MyYesNo("[" & cmbDepre.Text & "]계정과목을 현재 조회된 모든 자산에 적용하시겠습니까?" & vbNewLine & vbNewLine _
                   & "(단, [감가상각안함]자료는 제외됩니다.)", "일괄적용", False) = DialogResult.No Then Exit Sub

        ' Rows already on the chosen code, and rows marked as not depreciated, are left alone.
        ' Setting dep_code fires CellValueChanged, which tags the row. ChangeDepreCode then fills
        ' in the derived values.
        For Each dr As DataGridViewRow In dgList.Rows
            If dr.Cells("dep_code").Value <> cmbDepre.SelectedValue AndAlso _
                dr.Cells("dep_skip").Value = 0 Then

                dr.Cells("dep_code").Value = cmbDepre.SelectedValue

                ChangeDepreCode(CInt(cmbDepre.SelectedValue), dr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies a depreciation code's settings to one grid row and recomputes its rate and amount.
    ''' Code 0 clears the derived cells instead. In both cases the row is tagged "t" for saving.
    ''' </summary>
    Private Sub ChangeDepreCode(ByVal depCode As Integer, ByVal dgRow As DataGridViewRow)
        Dim strSQL As String
        Dim depType As Integer = -1
        Dim depYears As Integer = 0
        Dim decRound As Integer = 0

        If depCode = 0 Then
            ignoreChanged = True

            dgRow.Cells("dep_type_text").Value = ""
            dgRow.Cells("dep_years").Value = ""
            dgRow.Cells("dep_last").Value = 0
            dgRow.Cells("dep_rate").Value = ""
            dgRow.Cells("dep_amt").Value = ""
            dgRow.Cells("rowtag").Value = "t"

            ignoreChanged = False

            Exit Sub
        End If

        ' 계정과목을 선택하였다면, 자산의 정보를 자동 설정
        Dim dr As System.Data.Common.DbDataReader = Nothing

        strSQL = "SELECT dep_type, dep_years, dec_round"
        strSQL += " FROM depre_codes"
        strSQL += " where code = " & depCode

        ' depType stays −1 if the query fails or finds no code, and the row is then left
        ' unchanged.
        If gDB.ExecuteReader(strSQL, dr) = True Then
            If dr.Read Then
                depType = CInt(dr.Item("dep_type"))
                depYears = CInt(dr("dep_years"))
                decRound = CInt(dr("dec_round"))
            End If
            dr.Close()

            If depType = -1 Then Exit Sub

            Dim fBuyAmt As Double = CDbl(dgRow.Cells("buyamount").Value)
            Dim fLastAmt As Double

            ' Declining-balance assets get a residual value of 5% of the buy amount. For example,
            ' 2,000,000 gives 100,000. Straight-line assets get 0. A residual of 0 would make the
            ' declining-balance formula return a rate of 1.
            If fBuyAmt = 0 OrElse depType = 0 Then
                fLastAmt = 0
            Else
                fLastAmt = fBuyAmt * 0.05
            End If

            ignoreChanged = True

            ' Writing dep_type and dec_round into the row lets later edits and btnReCalc_Click use
            ' the new code's settings without querying again.
            dgRow.Cells("dep_type").Value = depType
            dgRow.Cells("dep_type_text").Value = IIf(depType = 0, "정액법", "정률법")
            dgRow.Cells("dep_years").Value = depYears
            dgRow.Cells("dep_last").Value = fLastAmt
            dgRow.Cells("dec_round").Value = decRound

            dgRow.Cells("dep_rate").Value = CalcDepreRate(depType, fBuyAmt, fLastAmt, depYears, decRound)
            dgRow.Cells("dep_amt").Value = CalcDepreAmt(depType, fBuyAmt, fLastAmt, depYears)
            dgRow.Cells("rowtag").Value = "t"

            ignoreChanged = False
        End If

    End Sub

    ''' <summary>
    ''' Each link button forwards to a main-menu item, so it opens the same screen as that menu
    ''' entry.
    ''' </summary>
    Private Sub btnLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink1.Click
        frmMain.mnuDepreManage.PerformClick()
    End Sub

    Private Sub btnLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink2.Click
        frmMain.mnuDepreRpt10.PerformClick()
    End Sub

    Private Sub btnLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink3.Click
        frmMain.mnuDepreRpt20.PerformClick()
    End Sub

    Private Sub btnLink4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink4.Click
        frmMain.mnuDepreCode.PerformClick()
    End Sub

    ''' <summary>
    ''' Recomputes the rate and amount for every eligible row and compares each with the shown value
    ''' as text. Every mismatch gets its own prompt. iMiss counts the mismatches and iOK counts the
    ''' ones the user accepted. Accepted changes stay in the grid until they are saved.
    ''' </summary>
    Private Sub btnReCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCalc.Click
        If dgList.RowCount = 0 Then
            MyMsg("먼저 자료조회 후 재계산이 가능합니다.", "")
            Exit Sub
        End If

        If MyYesNo("현재 화면에 조회된 자료들의 상각율, 상각비를 재계산하시겠습니까?" & vbNewLine & vbNewLine _
                  & "※ 재계산이란 [감가상각 관리창] 이외 다른 화면에서 취득가액등을 수정시 상각율, 상각비가 재계산되지 않는데, 이를 바로 잡아 주는 기능입니다." & vbNewLine _
                  & " 가능한 한 취득가액은 [감가상각 관리창]에서 수정바랍니다.", "", False) = DialogResult.No Then
            Exit Sub
        End If

        Dim iMiss As Integer = 0, iOK As Integer = 0
        Dim decRound As Integer
        Dim temp As Double

        For Each dr As DataGridViewRow In dgList.Rows
            ' Applies the same guard as CellValueChanged: rows with no code, or with an empty or
            ' zero life, are skipped because the formulas divide by the life in years.
            If dr.Cells("dep_code").Value = 0 Then Continue For
            If dr.Cells("dep_years").Value.ToString() = "" OrElse CInt(dr.Cells("dep_years").Value) = 0 Then Continue For

            If dr.Cells("dec_round").Value.ToString = "" Then
                decRound = 0
            Else
                decRound = CInt(dr.Cells("dec_round").Value)
            End If

            temp = CalcDepreRate(CInt(dr.Cells("dep_type").Value) _
                                            , CDbl(dr.Cells("buyamount").Value) _
                                            , CDbl(dr.Cells("dep_last").Value) _
                                            , CInt(dr.Cells("dep_years").Value) _
                                            , decRound)

            If temp.ToString <> dr.Cells("dep_rate").Value.ToString() Then
                If MyYesNo(String.Format("상각율 불일치 정보가 발견되었습니다. 수정하시겠습니까?" & vbNewLine & vbNewLine _
                           & "줄번호:{0}" & vbNewLine _
                           & "상각율: {1} -> {2}", dr.Index + 1, dr.Cells("dep_rate").Value, temp), "", False) = DialogResult.Yes Then

                    ' This assignment runs with ignoreChanged False, so CellValueChanged tags the
                    ' row and btnSave_Click picks it up. dep_rate is not one of the columns that
                    ' trigger a recalculation, so nothing cascades.
                    dr.Cells("dep_rate").Value = temp
                    iOK += 1
                End If

                iMiss += 1
            End If


            temp = CalcDepreAmt(CInt(dr.Cells("dep_type").Value) _
                                            , CDbl(dr.Cells("buyamount").Value) _
                                            , CDbl(dr.Cells("dep_last").Value) _
                                            , CInt(dr.Cells("dep_years").Value))

            If temp.ToString <> dr.Cells("dep_amt").Value.ToString() Then

                If MyYesNo(String.Format("상각비 불일치 정보가 발견되었습니다. 수정하시겠습니까?" & vbNewLine & vbNewLine _
                           & "줄번호:{0}" & vbNewLine _
                           & "상각비: {1} -> {2}", dr.Index + 1, dr.Cells("dep_amt").Value, temp), "", False) = DialogResult.Yes Then

                    dr.Cells("dep_amt").Value = temp
                    iOK += 1
                End If

                iMiss += 1
            End If
        Next

        If iMiss = 0 Then
            MyMsg("모든 정보가 일치합니다.", "")
        Else
            MyMsg(String.Format("총 {0}건의 불일치 정보가 발견되었으며, 그 중 {1}건이 수정되었습니다." & vbNewLine & vbNewLine _
                                & "[저장]버튼을 클릭하셔야 수정된 값이 저장됩니다.", iMiss, iOK), "")
        End If
    End Sub
End Class
