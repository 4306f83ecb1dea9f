' Draws a ZedGraph chart of asset statistics, with assets grouped by one code category along the X
' axis and by a second category as separate curves. Refresh_Graph reads the option buttons and
' find boxes, builds a grouped SQL query, runs it through gDB and hands the resulting table to
' TableToGraph. TableToGraph turns codes into display names and builds one value array per curve.
' Graph_Init must run before any curve is added, because it clears the pane and sets the text
' labels that the curve positions index into. The option handlers keep the find boxes and the unit
' combo enabled and placed to match the current choices, which Refresh_Graph reads later.
Imports System.Collections.Generic
Imports mjLib.modCommon
Imports ZedGraph

Public Class frmAssetGraph
    Sub New()

        ' 디자이너에서 이 호출이 요구됩니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

        CommFrmInit(Me, True)
    End Sub
    ''' <summary>
    ''' Builds a query whose three columns are xlabels, curves and cnt, then draws it. The constant
    ''' is passed to TableToGraph as the pane title, and xAxisKind and yAxisKind become the axis
    ''' titles.
    ''' </summary>
    Private Sub Refresh_Graph()
        Const xAxisText As String = "자산현황"
        Dim xAxisKind, yAxisKind, sTitle, sSQL As String
        Dim iLen As Integer
        Dim code1, code2 As String
        Dim xItemCode As String

        sTitle = ""

        ' The X category and the comparison category must differ; otherwise both joins and both
        ' GROUP BY keys would use the same code column.
        If optItemX.Checked = True Then
            If optItemC.Checked = True Then
                MyMsg("[X축 구분]과 [비교 대상]이 동일합니다.", "")
                Exit Sub
            End If
            xAxisKind = "품목"
            xItemCode = "itemcode"
        ElseIf optZoneX.Checked = True Then
            If optZoneC.Checked = True Then
                MyMsg("[X축 구분]과 [비교 대상]이 동일합니다.", "")
                Exit Sub
            End If
            xAxisKind = "위치"
            xItemCode = "zonecode"
        ElseIf optDeptX.Checked = True Then
            If optDeptC.Checked = True Then
                MyMsg("[X축 구분]과 [비교 대상]이 동일합니다.", "")
                Exit Sub
            End If
            xAxisKind = "부서"
            xItemCode = "deptcode"
        ElseIf optTermX.Checked = True Then
            xAxisKind = "기간"
            xItemCode = ""
        Else
            MyMsg("정의되지 않은 예외발생!", "")
            Exit Sub
        End If

        '레벨 검색조건 정의
        iLen = GetItemCodeLevel(fbItemX.Code) + 1
        ' The filter applies only while the find box is enabled and holds a code. sTitle collects
        ' the conditions, each starting with " AND".
        If fbItemX.Enabled AndAlso fbItemX.Code <> "" Then
            sTitle &= " AND a." & xItemCode & GetItemCodeWhere(fbItemX.Code, False)
        End If
        ' The selected code's level sets how many leading characters are grouped. For example,
        ' level 0 gives iLen 1 and SUBSTR(c1.code,1,4); level 1 gives a length of 7.
        code1 = "SUBSTR(c1.code,1," & CStr(iLen * 3 + 1) & ")"

        Dim curveCode As String
        If optItemC.Checked = True Then
            curveCode = "itemcode"
        ElseIf optZoneC.Checked = True Then
            curveCode = "zonecode"
        ElseIf optDeptC.Checked = True Then
            curveCode = "deptcode"
        Else
            MyMsg("정의되지 않은 예외발생!", "")
            Exit Sub
        End If
        iLen = GetItemCodeLevel(fbItemC.Code) + 1
        If fbItemC.Enabled AndAlso fbItemC.Code <> "" Then
            sTitle &= " AND a." & curveCode & GetItemCodeWhere(fbItemC.Code, False)
        End If
        code2 = "SUBSTR(c2.code,1," & CStr(iLen * 3 + 1) & ")"

        sSQL = "SELECT " & code1 & " AS xlabels, " & code2 & " AS curves"
        If optValCnt.Checked = True Then
            yAxisKind = "수량"
            sSQL &= ", count(*)"
        ElseIf optValSum.Checked = True Then
            yAxisKind = "총 구매금액(" & cmbValUnit.Text & ")"
            ' The divisor grows by a factor of ten per combo index: index 0 divides by 1000, and
            ' index 1 divides by 10000.
            sSQL &= ", sum(buyamount)/" & (10 ^ (cmbValUnit.SelectedIndex + 3)).ToString
        ElseIf optValAvg.Checked = True Then
            yAxisKind = "평균 구매금액(" & cmbValUnit.Text & ")"
            sSQL &= ", avg(buyamount)/" & (10 ^ (cmbValUnit.SelectedIndex + 3)).ToString
        Else
            MyMsg("정의되지 않은 예외발생!", "")
            Exit Sub
        End If
        sSQL &= " AS cnt"

        sSQL &= " FROM assets AS a"
        sSQL &= " INNER JOIN codetree AS c1 ON a." & xItemCode & " = c1.code"
        sSQL &= " INNER JOIN codetree AS c2 ON a." & curveCode & " = c2.code"

        ' Substring(4) removes the leading " AND" (four characters), so " AND a.itemcode..."
        ' becomes "WHERE a.itemcode...".
        If sTitle <> "" Then sSQL &= " WHERE" & sTitle.Substring(4)
        sSQL &= " GROUP BY " & code1 & "," & code2
        sSQL &= " ORDER BY " & code1 & "," & code2

        Dim tbl As DataTable = gDB.GetDataTable(sSQL)

        TableToGraph(tbl, xAxisText, xAxisKind, yAxisKind)
    End Sub
    ''' <summary>
    ''' Expects the columns xlabels, curves and cnt. Each distinct xlabels value becomes one X
    ''' position, and each distinct curves value becomes one curve. Combinations with no row are
    ''' drawn as 0.
    ''' </summary>
    Private Sub TableToGraph(ByVal dbTbl As DataTable, ByVal sTitle As String, ByVal sXAxisText As String, ByVal sYAxisText As String)
        Dim rainbowColor() As System.Drawing.Color = {Color.Red, Color.Blue, Color.Green, Color.Violet, Color.Turquoise, _
            Color.Yellow, Color.Purple, Color.Cyan, Color.Orange, Color.YellowGreen, Color.DeepSkyBlue, Color.Pink, Color.Brown, Color.Black}
        Dim i, j, k As Integer
        Dim dg As DataTable
        Dim xLabels() As String
        Dim xTemp As DataTable
        Dim cntArr() As Double
        Dim whClause As String
        Dim rows() As DataRow
        Dim code, name As String

        '해당 보정 기준에 대한 신은 코드번호에 10자리를 맞춘다.
        dg = dbTbl.DefaultView.ToTable(True, "xlabels")
        ReDim xLabels(dg.Rows.Count - 1)
        For i = 0 To dg.Rows.Count - 1
            code = dg.Rows(i).Item(0).ToString
            ' Grouped codes are truncated prefixes, so they are right-padded with zeros to ten
            ' characters before the name lookup. For example, "1010" becomes "1010000000".
            If code.Length < 10 Then code &= StrDup(10 - code.Length, "0")
            name = GetName_BaseCode(code)
            xLabels(i) = name
        Next

        Graph_Init(zg1, sTitle, sXAxisText, sYAxisText, xLabels, cmbGraphType.SelectedIndex)

        xTemp = dbTbl.DefaultView.ToTable(True, "curves")
        ' Holds one slot per distinct X label, in the same order as xLabels. It is cleared for
        ' each curve so values from the previous curve do not carry over.
        ReDim cntArr(dg.Rows.Count - 1)
        For j = 0 To xTemp.Rows.Count - 1
            System.Array.Clear(cntArr, 0, cntArr.Length) 'Initialize Count Array
            whClause = "curves='" & xTemp.Rows(j).Item("curves") & "'"
            rows = dbTbl.Select(whClause, "xlabels")
            For i = 0 To rows.Length - 1
                code = rows(i).Item("xlabels")
                For k = 0 To xLabels.Length - 1
                    ' Matches on the unpadded code, because dg keeps the raw query values. The
                    ' padded form is used only for names.
                    If dg.Rows(k).Item(0).ToString = code Then
                        cntArr(k) = CDbl(rows(i).Item("cnt"))
                        Exit For
                    End If
                Next
            Next

            code = xTemp.Rows(j).Item("curves")
            If code.Length < 10 Then code &= StrDup(10 - code.Length, "0")
            name = GetName_BaseCode(code)
            ' The palette has 14 colours, so the fifteenth curve (j = 14) reuses red.
            Graph_AddCurve(zg1, name, cntArr, rainbowColor(j Mod rainbowColor.Length), cmbGraphType.SelectedIndex)
        Next

        '마무리
        dg.Dispose()
        xTemp.Dispose()
        ' The caller's table is disposed here as well, so it must not be used after this call.
        dbTbl.Dispose()

        ' AxisChange recalculates the scale ranges from the new curves, and Refresh then repaints
        ' the control.
        zg1.AxisChange()
        zg1.Refresh()
    End Sub

    ''' <summary>
    ''' Clears the existing curves first, so that each query replaces the chart instead of adding to
    ''' it. Graph type 2 stacks the bars; any other value places them side by side.
    ''' </summary>
    Private Sub Graph_Init(ByVal zgc As ZedGraphControl, ByVal sTitle As String, ByVal sXAxisText As String, _
            ByVal sYAxisText As String, ByVal xLabels() As String, ByVal iGraphType As Integer)
        Dim zPane As GraphPane

        zPane = zgc.GraphPane


        '기존 Curve 리스트 삭제
        zPane.CurveList.Clear()

        '타이틀
        zPane.Title.Text = sTitle
        zPane.XAxis.Title.Text = sXAxisText
        zPane.YAxis.Title.Text = sYAxisText

        '눈금
        zPane.XAxis.MajorTic.IsBetweenLabels = True 'Minor Tic을 Major Grid사이로...
        zPane.XAxis.Scale.TextLabels = xLabels  '해당 문자열을 축에 대응시킨다.
        zPane.XAxis.Type = AxisType.Text '해당 문자열을 축에 대응시킨다.

        'Bar Chart Type
        If iGraphType = 2 Then
            zPane.BarSettings.Type = BarType.Stack ' Stack 으로 지정
        Else
            zPane.BarSettings.Type = BarType.Cluster
        End If

        '디폴트 Div ChartBorder 색상변경
        zPane.Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45.0F)

        zPane.Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45.0F)
    End Sub

    ''' <summary>
    ''' Adds one curve of y values. Graph type 0 draws a line with white-filled circles, 1 and 2
    ''' draw gradient bars, and any other value adds nothing.
    ''' </summary>
    Private Sub Graph_AddCurve(ByVal zgc As ZedGraphControl, ByVal graphLabel As String, ByVal y() As Double, ByVal color As Color, ByVal iGraphType As Integer)
        Dim zPane As GraphPane
        Dim lineItem As LineItem
        Dim barItem As BarItem

        zPane = zgc.GraphPane

        '(4) Add the new curve
        Select Case iGraphType
            Case 0 'line
                ' With no X values, points are placed at ordinal positions, which the text axis
                ' set in Graph_Init maps onto xLabels.
                lineItem = zPane.AddCurve(graphLabel, Nothing, y, color, SymbolType.Circle)
                lineItem.Symbol.Fill = New Fill(Color.White)
                lineItem.Line.Width = 2.0F
            Case 1 'barchart
                barItem = zPane.AddBar(graphLabel, Nothing, y, color)
                barItem.Bar.Fill = New Fill(color, Color.White, color)
            ' Built exactly like case 1. Stacking comes only from the BarSettings.Type set in
            ' Graph_Init.
            Case 2
                barItem = zPane.AddBar(graphLabel, Nothing, y, color)
                barItem.Bar.Fill = New Fill(color, Color.White, color)
        End Select

    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Refresh_Graph()
    End Sub
    ''' <summary>
    ''' F5 runs the same path as the query button.
    ''' </summary>
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                btnQuery.PerformClick()
            Case Else
        End Select
    End Sub
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index 0 starts with a line graph and the divisor of 1000.
    ''' </summary>
    Private Sub InitControls()
        cmbValUnit.SelectedIndex = 0
        cmbGraphType.SelectedIndex = 0

        With zg1.GraphPane
            .XAxis.MajorGrid.IsVisible = True
            .YAxis.MajorGrid.IsVisible = True
        End With
    End Sub
    Private Sub frmStocktakingMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitControls()
    End Sub
    ''' <summary>
    ''' Re-enables and clears the find box, moves it level with the chosen option button and
    ''' switches which code type it accepts.
    ''' </summary>
    Private Sub MoveItemBox(ByVal opt As RadioButton, ByVal fbBox As ucFindBox, ByVal findType As ucFindBox.enFindBoxType)
        fbBox.Enabled = True
        fbBox.Text = ""
        fbBox.Top = opt.Top
        fbBox.AcceptType = findType
    End Sub
    Private Sub optItemX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optItemX.CheckedChanged
        ' Me.Created skips these moves while the form is still being built.
        If optItemX.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemX, ucFindBox.enFindBoxType.EFB_ITEM)
    End Sub
    Private Sub optZoneX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optZoneX.CheckedChanged
        If optZoneX.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemX, ucFindBox.enFindBoxType.EFB_ZONE)
    End Sub
    Private Sub optDeptX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDeptX.CheckedChanged
        If optDeptX.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemX, ucFindBox.enFindBoxType.EFB_DEPT)
    End Sub

    Private Sub optItemC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optItemC.CheckedChanged
        If optItemC.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemC, ucFindBox.enFindBoxType.EFB_ITEM)
    End Sub
    Private Sub optZoneC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optZoneC.CheckedChanged
        If optZoneC.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemC, ucFindBox.enFindBoxType.EFB_ZONE)
    End Sub
    Private Sub optDeptC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDeptC.CheckedChanged
        If optDeptC.Checked AndAlso Me.Created Then MoveItemBox(sender, fbItemC, ucFindBox.enFindBoxType.EFB_DEPT)
    End Sub

    Private Sub optTermX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTermX.CheckedChanged
        If optTermX.Checked AndAlso Me.Created Then
            ' A disabled box is ignored by the filter check in Refresh_Graph.
            fbItemX.Enabled = False
        End If
    End Sub
    Private Sub cmbGraphType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGraphType.SelectionChangeCommitted
        ' Redraws as soon as the user commits a new graph type.
        btnQuery.PerformClick()
    End Sub

    Private Sub optValSum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optValSum.CheckedChanged, optValAvg.CheckedChanged
        Dim sdr As RadioButton = CType(sender, RadioButton)
        If sdr.Checked AndAlso Me.Created Then
            cmbValUnit.Enabled = True
            ' Shared by sum and average; it moves the unit combo next to whichever option is
            ' checked.
            cmbValUnit.Top = sdr.Top
        End If
    End Sub

    Private Sub optValCnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optValCnt.CheckedChanged
        If optValCnt.Checked AndAlso Me.Created Then
            ' Counts are not divided, so the unit choice does not apply.
            cmbValUnit.Enabled = False
        End If
    End Sub
End Class
