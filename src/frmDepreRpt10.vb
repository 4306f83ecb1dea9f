''' <summary>
''' Builds a depreciation report for assets up to the end of a chosen year and month. Load fills the
''' year and month lists and sets grid number formats. Shown may display a one-time notice, then
''' calls Refresh_Sheet, which btnQuery and F5 also call. Refresh_Sheet derives the period from the
''' AcntStartMon option, loads asset rows with SqlToDataGrid, then fills each row's computed columns
''' with CalcDepre0 or CalcDepre1 depending on dep_type. The link buttons click menu items on
''' frmMain.
''' </summary>
Public Class frmDepreRpt10
    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click


        Call Refresh_Sheet()

    End Sub

    ''' <summary>
    ''' Uses PerformClick so F5 and F8 take the same path as the buttons, including the Excel
    ''' confirmation prompt.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                btnQuery.PerformClick()
            Case Keys.F8
                btnExcel.PerformClick()
        End Select
    End Sub

    Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The notice appears while the local setting is empty; answering Yes stores "Y", which
        ' suppresses it on later openings. No is the default button.
        If GetLocalSetting("감가상각알림1", "") = "" Then
            If MessageBox.Show("감가상각의 회계시작일자는 기본적으로 1월 1일이며," & vbCrLf & vbCrLf & _
                               "[환경설정(공통) > 감가상각]에서 변경이 가능합니다." & vbCrLf & vbCrLf & _
                               "앞으로 이 메시지를 생략하시겠습니까?", "감가상각 알림", MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                SetLocalSetting("감가상각알림1", "Y")

            End If
        End If

        ' Shown fires after Load, so the year and month lists are already filled when the first
        ' query runs.
        Call Refresh_Sheet()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Call Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call InitControls()

    End Sub

    ''' <summary>
    ''' Runs before Load, so the grid is initialised and styled before InitGrid sets its column
    ''' formats.
    ''' </summary>
    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call CommFrmInit(Me, True)

        dgList.SetElvevanStyle()

    End Sub

    Private Sub InitControls()

        Dim nYear As Integer
        Dim i As Integer

        ' The year list holds the current year and the nine before it, newest first.
        nYear = Year(Now())

        cmbYear.Items.Clear()

        For i = 0 To 9
            cmbYear.Items.Add(nYear - i)
        Next i

        cmbYear.SelectedIndex = 0
        ' Assumes cmbMonth lists months 1 to 12 in order; Refresh_Sheet relies on the same layout
        ' through SelectedIndex + 1 and cmbMonth.Text.
        cmbMonth.SelectedIndex = Month(Now()) - 1

        Call InitGrid()

    End Sub

    ''' <summary>
    ''' Amount columns show whole numbers; dep_rate shows three decimals.
    ''' </summary>
    Private Sub InitGrid()

        GridFormatNumber(buyamount, 0)
        GridFormatNumber(dep_base, 0)
        GridFormatNumber(dep_jangbu_base, 0)
        GridFormatNumber(dep_in, 0)
        GridFormatNumber(dep_tot, 0)
        GridFormatNumber(dep_jangbu_tot, 0)
        GridFormatNumber(dep_last, 0)
        GridFormatNumber(dep_years, 0)
        GridFormatNumber(dep_amt, 0)
        GridFormatNumber(dep_rate, 3)

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Excel counts as installed only if the CurVer default value exists under
        ' Excel.Application in HKEY_CLASSES_ROOT.
        Dim oValue As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)

        If oValue Is Nothing Or oValue = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." & vbCrLf & "설치 후 진행바랍니다.", "")
            Exit Sub
        End If

        dgList.ExportToExcel()

    End Sub

    Private Sub dgList_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgList.CellFormatting

        Dim sColName As String

        sColName = dgList.Columns.Item(e.ColumnIndex).Name

        ' A zero rate is shown blank, for example on fixed-amount rows. Empty values are left as
        ' they are.
        If sColName = "dep_rate" Then
            If e.Value.ToString <> "" Then
                If e.Value = 0 Then
                    e.Value = ""
                End If
            End If
        End If


    End Sub

    Private Sub Refresh_Sheet()

        Dim sSQL As String
        Dim BuyDate1 As Date, BuyDate2 As Date

        Dim nStartMonth As Integer

        ' This is the month the accounting year starts, defaulting to 1.
        nStartMonth = CType(GetOptionValue("AcntStartMon", "1"), Integer)

        ' The year must be four numeric characters and positive. Otherwise the query is skipped
        ' and focus returns to the combo.
        If cmbYear.Text.Length <> 4 OrElse IsNumeric(cmbYear.Text) = False OrElse CType(cmbYear.Text, Integer) <= 0 Then
            MyMsg("기준년도 입력형식이 잘못되었습니다.", "")
            cmbYear.Focus()
            Exit Sub
        End If

        ' Day 0 of the following month is the last day of the chosen month. For month 12, month 13
        ' rolls into January of the next year, and day 0 gives 31 December.
        BuyDate2 = DateSerial(CType(cmbYear.Text, Integer), CType(cmbMonth.Text, Integer) + 1, 0) ' 기준년월 마지막 날짜

        ' If the accounting year starts after the chosen month, the period began in the previous
        ' year. For example, start month 4 with month 2 of year Y runs from 1 April of Y-1 to the
        ' end of February Y.
        If nStartMonth > cmbMonth.SelectedIndex + 1 Then
            BuyDate1 = DateSerial(CType(cmbYear.Text, Integer) - 1, nStartMonth, 1)
        Else
            BuyDate1 = DateSerial(CType(cmbYear.Text, Integer), nStartMonth, 1)
        End If

        lblDateDesc.Text = "(" & BuyDate1.ToString("yyyy년 MM월 dd일") & " ~ " & BuyDate2.ToString("yyyy년 MM월 dd일)")

        ' The zero columns reserve grid cells for the values computed below. The LEFT JOIN keeps
        ' assets without a depreciation code, and results are grouped by depreciation code, then
        ' asset code.
        sSQL = "SELECT a.code, ci.cdname AS itemname, a.assetname, a.buydate, a.buyamount" & _
                    ", a.dep_years, a.dep_last, a.dep_rate, a.dep_amt, a.dep_code" & _
                    ", d.cdname AS dep_name, d.dep_type, c003.cdname AS dep_type_text" & _
                    ", 0 AS dep_base, 0 AS dep_jangbu_base, 0 AS dep_in, 0 AS dep_tot, 0 AS dep_jangbu_tot" & _
                    " FROM assets AS a" & _
                    " INNER JOIN codetree AS ci ON a.itemcode = ci.code" & _
                    " LEFT JOIN depre_codes AS d ON a.dep_code = d.code" & _
                    " LEFT JOIN codebases AS c003 ON d.dep_type = c003.code AND c003.cdediv='003'" & _
                    " WHERE a.usestat < 21" & _
                    " AND a.dep_skip = 0"

        ' The item filter is added only when an item is picked in fbItem.
        If fbItem.Code <> "" Then
            sSQL = sSQL & " AND a.itemcode" & GetItemCodeWhere(fbItem.Code, False)
        End If
        sSQL = sSQL & " ORDER BY d.code, a.code"

        SqlToDataGrid(gDB, sSQL, dgList, "")

        For Each row As DataGridViewRow In dgList.Rows

            ' Only rows with a depreciation code are computed. Other rows keep the zero
            ' placeholders.
            If row.Cells("dep_code").Value > 0 Then

                ' A bad purchase date shows a message naming the 1-based row. That row keeps its
                ' zeros, and the loop continues.
                If Not IsDate(row.Cells("buydate").Value) Then
                    MyMsg("취득일자가 입력되지 않았거나 형식이 잘못된 자료가 발견되었습니다." & vbCrLf & vbCrLf & _
                            "행번호:" & CType(row.Index + 1, String) & vbCrLf & _
                            "취득일자:" & row.Cells("buydate").Value, "")
                ElseIf BuyDate2 < row.Cells("buydate").Value Then

                    ' Assets bought after the period end get blank computed cells rather than
                    ' zeros.
                    row.Cells("dep_base").Value = ""
                    row.Cells("dep_jangbu_base").Value = ""
                    row.Cells("dep_in").Value = ""
                    row.Cells("dep_tot").Value = ""
                    row.Cells("dep_jangbu_tot").Value = ""

                Else

                    Dim nTot As Decimal, nIn As Decimal

                    ' Type 0 uses CalcDepre0 with the fixed amount dep_amt. Any other type uses
                    ' CalcDepre1 with dep_rate. Both receive the period end date and nIn.
                    If row.Cells("dep_type").Value = 0 Then
                        nTot = CalcDepre0(row.Cells("buyamount").Value, _
                                          row.Cells("dep_last").Value, _
                                          row.Cells("dep_years").Value, _
                                          row.Cells("buydate").Value, _
                                          row.Cells("dep_amt").Value, _
                                          BuyDate2, nIn)
                    Else
                        nTot = CalcDepre1(row.Cells("buyamount").Value, _
                                          row.Cells("dep_last").Value, _
                                          row.Cells("dep_years").Value, _
                                          row.Cells("buydate").Value, _
                                          row.Cells("dep_rate").Value, _
                                          BuyDate2, nIn)
                    End If

                    ' nTot is the total depreciation to the period end and nIn the part within the
                    ' period. With buyamount 1000, nTot 300 and nIn 100, the columns become
                    ' dep_base 200, dep_jangbu_base 800, dep_in 100, dep_tot 300 and
                    ' dep_jangbu_tot 700.
                    row.Cells("dep_base").Value = nTot - nIn
                    row.Cells("dep_jangbu_base").Value = row.Cells("buyamount").Value - (nTot - nIn)
                    row.Cells("dep_in").Value = nIn
                    row.Cells("dep_tot").Value = nTot
                    row.Cells("dep_jangbu_tot").Value = row.Cells("buyamount").Value - nTot

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Each link button opens its screen by clicking the matching menu item on frmMain.
    ''' </summary>
    Private Sub btnLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink1.Click
        With frmMain
            .mnuDepreManage.PerformClick()
        End With

    End Sub

    Private Sub btnLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink2.Click
        With frmMain
            .mnuDepreRpt10.PerformClick()
        End With

    End Sub

    Private Sub btnLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink3.Click
        With frmMain
            .mnuDepreRpt20.PerformClick()
        End With

    End Sub

    Private Sub btnLink4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink4.Click
        With frmMain
            .mnuDepreCode.PerformClick()
        End With

    End Sub
End Class
