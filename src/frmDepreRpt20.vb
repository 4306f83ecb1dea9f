' Shows a depreciation summary for assets up to the end of a chosen year and month, with one row
' per depreciation code and a final grand-total row. Load fills the year and month pickers, and
' Shown then runs Refresh_Sheet, so the pickers are filled before the first query; the Query
' button and F5 run it again. Refresh_Sheet reads the eligible assets ordered by depreciation
' code, gets each asset's accumulated and current-year depreciation from modMain, and adds them
' into per-code subtotals and a grand total. Other buttons export the grid to Excel, close the
' form, or open related screens through the main form's menu.
Imports mjLib.modCommon
Imports mjLib.modTxtFormat

Imports mjCtlDataGridView.modDataGridView

Imports mjDBLibBase.clsDB
Imports mjDBLibSQLite.modSQLite
Imports mjDBLibMySQL.modMySQL

Imports System.Data.SqlTypes

Imports AMS.modCommon
Imports AMS.modMain
Imports AMS.modMain_define

Imports AMS.modMain_SQL

Imports System.Data.Common

Public Class frmDepreRpt20

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Refresh_Sheet()
    End Sub

    ''' <summary>
    ''' F5 and F8 act through PerformClick, so the keys follow the same path as clicking Query or
    ''' Excel.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.F5
                btnQuery.PerformClick()
            Case Windows.Forms.Keys.F8
                btnExcel.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' This runs after Load has filled the year and month pickers, which Refresh_Sheet reads.
    ''' </summary>
    Private Sub frmItems_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Refresh_Sheet()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStocktakingMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControls()
    End Sub

    Public Sub New()
        ' 디자이너에서 이 호출은 필요합니다.
        Call InitializeComponent()

        ' Form 관련 처리
        Call CommFrmInit(Me, True)
        dgList.SetMijinStyle()
    End Sub

#Region "내부 프로시저"
    Private Sub InitControls()
        Dim nYear As Integer
        Dim i As Integer

        ' The year list holds the current year and the nine years before it, for example 2024 down
        ' to 2015, with the newest selected.
        cmbYear.Items.Clear()
        nYear = Year(Now)
        For i = 0 To 9
            cmbYear.Items.Add(nYear - i)
        Next

        cmbYear.SelectedIndex = 0
        ' The month picker is indexed from 0, so index Month(Now) - 1 selects the current month.
        cmbMonth.SelectedIndex = Month(Now) - 1

        '그리드 숫자형식 설정
        InitGrid()
    End Sub

    Private Sub InitGrid()
        GridFormatNumber(dep_base)
        GridFormatNumber(dep_jangbu_base)
        GridFormatNumber(dep_in)
        GridFormatNumber(dep_tot)
        GridFormatNumber(dep_jangbu_tot)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim sKeyVal As Object

        If MessageBox.Show("엑셀로 자료를 내보내기 하시겠습니까?", "자산관리Pro C/S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The Excel.Application CurVer registry value is used as the test for an installed Excel;
        ' when it is absent or empty, the export is not attempted.
        sKeyVal = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Excel.Application\CurVer", "", Nothing)
        If sKeyVal Is Nothing Or sKeyVal = "" Then
            MyMsg("엑셀이 설치되지 않았습니다." + vbNewLine + "설치 후 진행바랍니다.", "")
            Exit Sub
        End If

        dgList.ExportToExcel()

    End Sub

    ''' <summary>
    ''' Rows come back sorted by depreciation code. A header row is added when the code changes, and
    ''' that group's totals are written into it once the next code starts or the data ends. The
    ''' grand total is added last.
    ''' </summary>
    Private Sub Refresh_Sheet()
        Dim sSQL As String
        Dim dStartDate As Date, dEndDate As Date
        Dim nStartMon As Integer

        '설정 회계시작월 값 읽어옴
        nStartMon = GetOptionValue("AcntStartMon", "1")

        '입력유효성 검사
        If cmbYear.Text.Length <> 4 OrElse IsNumeric(cmbYear.Text) = False OrElse CInt(cmbYear.Text) <= 0 Then
            MyMsg("기준년도 입력형식이 잘못되었습니다.", "")
            cmbYear.Focus()
            Exit Sub
        End If

        '감가계산 종료일(해당월의 말일)
        dEndDate = DateSerial(CInt(cmbYear.Text), CInt(cmbMonth.Text) + 1, 0)
        '감가계산 시작일(회계시작월의 1일)
        If nStartMon > (cmbMonth.SelectedIndex + 1) Then
            dStartDate = DateSerial(CInt(cmbYear.Text) - 1, nStartMon, 1)
        Else
            dStartDate = DateSerial(CInt(cmbYear.Text), nStartMon, 1)
        End If

        lblDateDesc.Text = "(" + dStartDate.ToString("yyyy년 MM월 dd일") + " ~ " + dEndDate.ToString("yyyy년 MM월 dd일)")

        sSQL = "SELECT a.code, ci.cdname AS itemname, a.assetname, a.buydate, a.buyamount"
        sSQL = sSQL + ", a.dep_years, a.dep_last, a.dep_rate, a.dep_amt, a.dep_code"
        sSQL = sSQL + ", d.cdname AS dep_name, d.dep_type, c003.cdname AS dep_type_text"
        ' The five amount columns start at zero in SQL and are filled with computed sums per
        ' group.
        sSQL = sSQL + ", 0 AS dep_base, 0 AS dep_jangbu_base, 0 AS dep_in, 0 AS dep_tot, 0 AS dep_jangbu_tot"
        sSQL = sSQL + " FROM assets AS a"
        sSQL = sSQL + " INNER JOIN codetree AS ci ON a.itemcode = ci.code"
        sSQL = sSQL + " LEFT JOIN depre_codes AS d ON a.dep_code = d.code"
        sSQL = sSQL + " LEFT JOIN codebases AS c003 ON d.dep_type = c003.code AND c003.cdediv='003'"
        sSQL = sSQL + " WHERE a.usestat < 21"                                        ' 자산인 경우, 반납지정중인 경우 포함
        sSQL = sSQL + " AND a.dep_skip = 0"                                          ' 감가제외여부

        ' - 품목
        If fbItem.Code <> "" Then
            sSQL = sSQL + " AND a.itemcode" + GetItemCodeWhere(fbItem.Code, False)
        End If

        ' Ordering by code keeps each depreciation group's rows together, which the group-change
        ' test in the loop depends on.
        sSQL = sSQL + " ORDER BY d.code, a.code"

        Dim dr As DbDataReader = Nothing
        If gDB.ExecuteReader(sSQL, dr) = True Then
            dgList.Rows.Clear()

            '생성된 로우 인덱스
            Dim nRow As Integer

            '감가상각법별 소계
            Dim arySt(4) As Decimal
            Dim aryTotal(4) As Decimal

            Dim nPrevCode As Integer

            Dim i As Integer
            Dim dDepreThisMon As Decimal
            Dim dDepreCurYear As Decimal

            ' -1 marks that no group row exists yet. It stops the first record from writing
            ' subtotals, and it leaves the grid with only the grand-total row when no records come
            ' back.
            nRow = -1
            nPrevCode = -1
            Try
                While dr.Read()
                    '계정과목별 소계처리
                    If nPrevCode <> dr("dep_code") Then
                        If nPrevCode <> -1 Then
                            '새로운 로우 생성 전, 이전 감가법 그룹의 합계치를 출력함
                            dgList.Item("dep_base", nRow).Value = arySt(0)
                            dgList.Item("dep_in", nRow).Value = arySt(1)
                            dgList.Item("dep_tot", nRow).Value = arySt(2)
                            dgList.Item("dep_jangbu_base", nRow).Value = arySt(3)
                            dgList.Item("dep_jangbu_tot", nRow).Value = arySt(4)
                        End If

                        '2레벨 소계
                        For i = 0 To 4
                            ' At the first group change arySt is still all zeros, so this adds
                            ' nothing. Later it carries the finished group into the grand total
                            ' before the array is cleared.
                            aryTotal(i) += arySt(i)
                        Next

                        '감가법 소계 배열 초기화
                        Array.Clear(arySt, 0, arySt.Length)

                        nRow = dgList.Rows.Add()

                        dgList.Item("dep_code", nRow).Value = dr("dep_code")
                        dgList.Item("dep_name", nRow).Value = dr("dep_name")
                        dgList.Item("dep_type", nRow).Value = dr("dep_type")
                        dgList.Item("dep_type_text", nRow).Value = dr("dep_type_text")

                        nPrevCode = CInt(dr("dep_code"))
                    End If

                    ' Amounts are added only for assets that have a positive code and a valid
                    ' purchase date no later than the period end. Other rows still get a group
                    ' header but add nothing to it.
                    If dr("dep_code") > 0 AndAlso IsDate(dr("buydate")) AndAlso dEndDate >= dr("buydate") Then
                        If dr("dep_type") = 0 Then
                            '정액감가
                            dDepreThisMon = modMain.CalcDepre0(dr("buyamount"), dr("dep_last"), dr("dep_years"), dr("buydate"), dr("dep_amt"), dEndDate, dDepreCurYear)
                        Else
                            '정률감가
                            dDepreThisMon = modMain.CalcDepre1(dr("buyamount"), dr("dep_last"), dr("dep_years"), dr("buydate"), dr("dep_rate"), dEndDate, dDepreCurYear)
                        End If

                        '기초
                        arySt(0) += (dDepreThisMon - dDepreCurYear)
                        ' 당기상각액
                        arySt(1) += dDepreCurYear
                        ' 기말상각누계
                        arySt(2) += dDepreThisMon
                        ' - 기초
                        arySt(3) += dr("buyamount") - (dDepreThisMon - dDepreCurYear)
                        ' - 기말
                        arySt(4) += dr("buyamount") - dDepreThisMon
                    End If


                End While

            Finally
                ' The reader is closed even when computing a row throws an error.
                dr.Close()
            End Try

            '마지막 감가법 소계 처리
            If nRow <> -1 Then
                dgList.Item("dep_base", nRow).Value = arySt(0)
                dgList.Item("dep_in", nRow).Value = arySt(1)
                dgList.Item("dep_tot", nRow).Value = arySt(2)
                dgList.Item("dep_jangbu_base", nRow).Value = arySt(3)
                dgList.Item("dep_jangbu_tot", nRow).Value = arySt(4)

                For i = 0 To 4
                    aryTotal(i) += arySt(i)
                Next
            End If

            nRow = dgList.Rows.Add()

            dgList.Item("dep_name", nRow).Value = "총합계"
            dgList.Item("dep_base", nRow).Value = aryTotal(0)
            dgList.Item("dep_in", nRow).Value = aryTotal(1)
            dgList.Item("dep_tot", nRow).Value = aryTotal(2)
            dgList.Item("dep_jangbu_base", nRow).Value = aryTotal(3)
            dgList.Item("dep_jangbu_tot", nRow).Value = aryTotal(4)
            dgList.Rows(nRow).DefaultCellStyle.BackColor = APP_COLOR_GNDTOTAL

        End If
    End Sub
#End Region

    Private Sub btnLink1_Click(sender As Object, e As EventArgs) Handles btnLink1.Click
        ' Each link button triggers the matching main-form menu item, so opening a screen goes
        ' through the same path as the menu.
        My.Forms.frmMain.mnuDepreManage.PerformClick()
    End Sub
    Private Sub btnLink2_Click(sender As Object, e As EventArgs) Handles btnLink2.Click
        My.Forms.frmMain.mnuDepreRpt10.PerformClick()
    End Sub
    Private Sub btnLink3_Click(sender As Object, e As EventArgs) Handles btnLink3.Click
        My.Forms.frmMain.mnuDepreRpt20.PerformClick()
    End Sub
    Private Sub btnLink4_Click(sender As Object, e As EventArgs) Handles btnLink4.Click
        My.Forms.frmMain.mnuDepreCode.PerformClick()
    End Sub

End Class
