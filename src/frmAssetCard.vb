' Lists assets in a grid and prints a one-page card for a chosen asset, with a print preview
' control as the on-screen view. On first show, AddDetails reads the eight g_AddFids entries to
' decide which extra ufield columns to keep and query. Refresh_Sheet then builds the SQL and fills
' dgList. Each PrintPage event builds the label table with RefsLabels, fills m_sDatas and pic1
' from a grid row with GetPrintDatas, and then draws the card. That row is the current row, or
' m_iPrintRow while btnPrint loops over the checked rows with m_bMultiPrint set.
Imports mjCtlDataGridView
Imports mjDBLibBase
Imports mjDBLibSQLite
Imports System.Data.SQLite
Imports mjDBLibBase.mjDBFunc
Imports mjLib.modCommon
Imports mjForms

Public Class frmAssetCard

	Dim m_oStringFormat As Drawing.StringFormat
	''' <summary>
	''' Card values, indexed by card row (i - 1) and slot. Slot 2 holds the right-hand value of rows
	''' 1 to 8. Slots 0 and 1 hold the left and right halves of value rows from row 10 on. Rows 15,
	''' 17, 19 and 21 take the extra fields, so 23 rows hold up to eight of them.
	''' </summary>
	Dim m_sDatas(22, 2) As String
	''' <summary>
	''' Set by AddDetails when at least one extra field is marked for the card. It switches the
	''' extra columns into the query and the extra rows onto the card.
	''' </summary>
	Dim b_AddDetailsView As Boolean
	''' <summary>
	''' Number of extra fields kept, and also the next free slot in s_AddName and s_AddColumnName
	''' while AddDetails runs.
	''' </summary>
	Dim i_AddDetailsCount As Integer
	''' <summary>
	''' Select-list suffix such as ", a.ufield2, a.ufield5", which Refresh_Sheet appends.
	''' </summary>
	Dim s_AddColumns As String
	''' <summary>
	''' Card labels of the kept extra fields, packed from index 0 in field order; unused slots stay
	''' empty.
	''' </summary>
	Dim s_AddName(7) As String
	''' <summary>
	''' Grid column names matching s_AddName slot by slot; GetPrintDatas skips the empty slots.
	''' </summary>
	Dim s_AddColumnName(7) As String

	Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
		Refresh_Sheet()
	End Sub

	''' <summary>
	''' KeyPreview is set on the form, so F5 and F7 reach this handler even while a grid or find box has
	''' focus.
	''' </summary>
	Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' F5 re-runs the query and F7 takes the same print path as the button, including its
		' confirmations.
		Select Case e.KeyCode
			Case Keys.F5
				btnQuery.PerformClick()
			Case Keys.F7
				btnPrint.PerformClick()
		End Select
	End Sub

	Private Sub frmItems_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		' AddDetails must run first because it builds s_AddColumns, which Refresh_Sheet adds to
		' the select list, and removes the unused ufield columns from the grid.
		AddDetails()
		Refresh_Sheet()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

	Private Sub frmStocktakingMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		InitGrid()
	End Sub

	Private Sub AddDetails()
		Dim i As Integer
		' Grid column 17 + i is ufieldi, since the select list runs from colChk at 0 to bigo at 17
		' before the extra fields. With fields 2 and 5 marked, slots 0 and 1 get ufield2 and
		' ufield5.
		For i = 1 To 8
			' Clearing slot i - 1 cannot erase a packed entry, because earlier entries sit below
			' i_AddDetailsCount, which is at most i - 1 here.
			s_AddColumnName(i - 1) = ""
			s_AddName(i - 1) = ""
			If g_AddFids(i - 1).isCard Then
				b_AddDetailsView = True
				s_AddColumns = s_AddColumns & ", a.ufield" & i
				s_AddName(i_AddDetailsCount) = g_AddFids(i - 1).itemName
				s_AddColumnName(i_AddDetailsCount) = "ufield" & i
				i_AddDetailsCount += 1
				dgList.Columns(17 + i).HeaderText = g_AddFids(i - 1).itemName
			End If
		Next
		' Removal waits for a second pass because removing a column shifts the positions that
		' Columns(17 + i) relies on in the first pass.
		For i = 1 To 8
			If g_AddFids(i - 1).isCard = False Then
				dgList.Columns.Remove("ufield" & i)
			End If
		Next
	End Sub

	Private Sub Refresh_Sheet()
		Dim sSql As String
		' colChk is a constant 0, so every row starts unchecked; the column then holds 0 or 1.
		sSql = "SELECT 0 AS colChk, a.code, a.assetname, a.modelname, a.serialno, a.spec"
		sSql = sSql & ", a.bcode, a.usestat, c001.cdname AS usestat_name, a.buydate, a.buyamount"
		sSql = sSql & ", ci.cdname AS itemname, cd.cdname AS deptname, cz.cdname AS zonename"
		sSql = sSql & ", uf.username AS offrname, uu.username"
		sSql = sSql & ", c.compname, a.bigo"
		If b_AddDetailsView = True Then
			sSql = sSql & s_AddColumns
		End If
		sSql = sSql & " FROM assets AS a"
		sSql = sSql & " INNER JOIN codetree AS ci ON a.itemcode = ci.code"
		sSql = sSql & " INNER JOIN codetree AS cd ON a.deptcode = cd.code"
		sSql = sSql & " INNER JOIN codetree AS cz ON a.zonecode = cz.code"
		' Officer, user, customer and status use LEFT JOIN, so their columns may come back null.
		' Item, department and zone use INNER JOIN, so an asset lacking any of these is left out.
		sSql = sSql & " LEFT JOIN local_user AS uf ON a.offrcode = uf.code"
		sSql = sSql & " LEFT JOIN local_user AS uu ON a.usercode = uu.code"
		sSql = sSql & " LEFT JOIN customer AS c ON a.custcode = c.code"
		sSql = sSql & " LEFT JOIN codebases AS c001 ON a.usestat = c001.code AND c001.cdediv='001'"
		sSql = sSql & " WHERE a.usestat < 21"
		If chkBuyTerm.Checked Then
			sSql = sSql & " AND a.buydate BETWEEN '" & dtpBuyDate1.Text & "' AND '" & dtpBuyDate2.Text & "'"
		End If
		If fbItem.Code <> "" Then
			' GetItemCodeWhere returns the comparison that follows the column name; an empty
			' finder code adds no filter.
			sSql = sSql & " AND a.itemcode" & GetItemCodeWhere(fbItem.Code, False)
		End If
		If fbZone.Code <> "" Then
			sSql = sSql & " AND a.zonecode" & GetItemCodeWhere(fbZone.Code, False)
		End If
		If fbDept.Code <> "" Then
			sSql = sSql & " AND a.deptcode" & GetItemCodeWhere(fbDept.Code, False)
		End If
		sSql = sSql & " ORDER BY a.code"
		modDataGridView.SqlToDataGrid(gDB, sSql, dgList, "")
	End Sub

	Private Sub chkBuyTerm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBuyTerm.CheckedChanged
		dtpBuyDate1.Enabled = chkBuyTerm.Checked
		dtpBuyDate2.Enabled = chkBuyTerm.Checked
	End Sub

	Public Sub New()
		InitializeComponent()

		CommFrmInit(Me, True)

		dgList.SetMijinStyle()

		m_oStringFormat = New Drawing.StringFormat
		m_oStringFormat.Alignment = StringAlignment.Center
		m_oStringFormat.LineAlignment = StringAlignment.Center
		m_oStringFormat.Trimming = StringTrimming.EllipsisCharacter
	End Sub

	Private Sub InitGrid()
	End Sub

	Private Function RefsLabels() As String(,)
		Dim sLabels(,) As String
		Dim sLabels1() As String
		Dim sLabels2() As String
		' Fourteen fixed rows. Row 1 pairs the picture label with the first field, rows 2 to 8
		' carry only right-hand labels, and rows 9 to 14 alternate a label row with a value row.
		Dim iMaxRow As Integer = 14
		Dim iFor As Integer

		sLabels1 = New String() {"이미지", "", "", "", "", "", "", "", _
	   "위  치", "", "담당자", "", "바코드", ""}
		sLabels2 = New String() {"품목명", "상세명칭", "모델명", "규  격", "구매처", "취득일자", "취득가액", "사용상태", _
	   "부  서", "", "사용자", "", "시리얼", ""}

		If Not b_AddDetailsView Then
			ReDim sLabels(iMaxRow - 1, 1)
			For i As Integer = 1 To iMaxRow
				sLabels(i - 1, 0) = sLabels1(i - 1)
				sLabels(i - 1, 1) = sLabels2(i - 1)
			Next
			Return sLabels
		Else

			' Extra fields sit two per label row, each label row followed by a value row, so the
			' card grows by 2 * ceil(n / 2) rows. For example, n = 3 gives 14 + 3 + 1 = 18 rows
			' and n = 4 gives 14 + 4 = 18.
			If i_AddDetailsCount Mod 2 = 1 Then
				ReDim sLabels(iMaxRow + i_AddDetailsCount, 1)
				iFor = iMaxRow + i_AddDetailsCount + 1
			Else
				ReDim sLabels(iMaxRow + i_AddDetailsCount - 1, 1)
				iFor = iMaxRow + i_AddDetailsCount
			End If
			For i As Integer = 1 To iFor
				If i <= iMaxRow Then
					sLabels(i - 1, 0) = sLabels1(i - 1)
					sLabels(i - 1, 1) = sLabels2(i - 1)
				Else
					' Odd rows from 15 on take labels s_AddName(i - 15) and s_AddName(i - 14); row
					' 17, for example, takes slots 2 and 3, and with n = 3 slot 3 is empty and
					' prints blank. Even rows stay blank because PrintPage draws m_sDatas there.
					If (i Mod 2 = 1) Then
						sLabels(i - 1, 0) = s_AddName(i - (iMaxRow + 1))
						sLabels(i - 1, 1) = s_AddName(i - iMaxRow)
					Else
						sLabels(i - 1, 0) = ""
						sLabels(i - 1, 1) = ""
					End If
				End If
			Next
			Return sLabels
		End If
	End Function

	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		Dim printBounds As Drawing.Rectangle
		printBounds = e.MarginBounds
		Dim rec As Drawing.Rectangle
		Dim rColumn As Drawing.Rectangle

		Dim sLabels(,) As String
		sLabels = RefsLabels()
		GetPrintDatas()

		rec.Y = 150
		' The title box spans the middle half of the margin width.
		rec.X = printBounds.X + printBounds.Width / 4
		rec.Width = printBounds.Width / 2
		rec.Height = 44
		Using fontTitle As Font = New Font(Me.Font.FontFamily.Name, 18)
			e.Graphics.DrawRectangle(Pens.Black, rec)
			e.Graphics.DrawString("자산 이력 카드", fontTitle, Brushes.Black, rec, m_oStringFormat)
		End Using

		rec.Y = 250
		rec.X = printBounds.X
		rec.Width = printBounds.Width / 2
		rec.Height = 36
		Dim iFor As Integer
		' Must equal the row count RefsLabels returns, since every row indexes sLabels(i - 1,
		' ...).
		If b_AddDetailsView Then
			If i_AddDetailsCount Mod 2 = 1 Then
				iFor = 14 + i_AddDetailsCount + 1
			Else
				iFor = 14 + i_AddDetailsCount
			End If
		Else
			iFor = 14
		End If

		Using fontData As Font = New Font(Me.Font.FontFamily.Name, 12)
			' Every row is 36 high. The left half is rec.Width wide, and the right half, from
			' rec.X + rec.Width, splits into a 90-wide grey label and the value.
			For i As Integer = 1 To iFor
				Select Case i
					Case 1		'이미지
						rColumn = rec
						e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(sLabels(i - 1, 0), fontData, Brushes.Black, rColumn, m_oStringFormat)

						rColumn.X = rColumn.X + rec.Width
						rColumn.Width = 90
						e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(sLabels(i - 1, 1), fontData, Brushes.Black, rColumn, m_oStringFormat)

						rColumn.X = rColumn.X + 90
						rColumn.Width = rec.Width - 90
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(m_sDatas(i - 1, 2), fontData, Brushes.Black, rColumn, m_oStringFormat)
					Case 2	'Pic
						rColumn = rec
						' The picture cell is 252 = 7 × 36 high, covering the left half of rows 2
						' to 8, which is why cases 3 to 8 draw only the right half.
						rColumn.Height = 252
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						If pic1.Image IsNot Nothing Then
							e.Graphics.DrawImage(pic1.Image, rColumn)
						End If

						rColumn = rec
						rColumn.X = rColumn.X + rec.Width
						rColumn.Width = 90
						e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(sLabels(i - 1, 1), fontData, Brushes.Black, rColumn, m_oStringFormat)

						rColumn.X = rColumn.X + 90
						rColumn.Width = rec.Width - 90
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(m_sDatas(i - 1, 2), fontData, Brushes.Black, rColumn, m_oStringFormat)
					Case 3 To 8
						rColumn = rec
						rColumn.X = rColumn.X + rec.Width
						rColumn.Width = 90
						e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(sLabels(i - 1, 1), fontData, Brushes.Black, rColumn, m_oStringFormat)

						rColumn.X = rColumn.X + 90
						rColumn.Width = rec.Width - 90
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
						e.Graphics.DrawString(m_sDatas(i - 1, 2), fontData, Brushes.Black, rColumn, m_oStringFormat)
					Case Else
						rColumn = rec
						' Odd rows are grey label rows from sLabels, and even rows take values
						' from m_sDatas slots 0 and 1. For example, row 10 shows zone and
						' department under the labels of row 9.
						If (i Mod 2 = 1) Then
							e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
							e.Graphics.DrawString(sLabels(i - 1, 0), fontData, Brushes.Black, rColumn, m_oStringFormat)
						Else
							e.Graphics.DrawString(m_sDatas(i - 1, 0), fontData, Brushes.Black, rColumn, m_oStringFormat)
						End If
						e.Graphics.DrawRectangle(Pens.Black, rColumn)

						rColumn.X = rColumn.X + rec.Width
						If (i Mod 2 = 1) Then
							e.Graphics.FillRectangle(Brushes.LightGray, rColumn)
							e.Graphics.DrawString(sLabels(i - 1, 1), fontData, Brushes.Black, rColumn, m_oStringFormat)
						Else
							e.Graphics.DrawString(m_sDatas(i - 1, 1), fontData, Brushes.Black, rColumn, m_oStringFormat)
						End If
						e.Graphics.DrawRectangle(Pens.Black, rColumn)
				End Select

				rec.Y = rec.Y + rec.Height
			Next
		End Using
	End Sub

	Private Sub dgList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellDoubleClick
		If e.RowIndex < 0 Then Return
		' Re-rendering the preview raises PrintPage, which reloads the card from the current row.
		PrintPreviewControl1.InvalidatePreview()
	End Sub

	''' <summary>
	''' While m_bMultiPrint is set, GetPrintDatas reads row m_iPrintRow instead of the current row.
	''' </summary>
	Dim m_bMultiPrint As Boolean
	Dim m_iPrintRow As Integer

	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		Dim lRowCnt As Integer
		Dim dgRow As DataGridViewRow
		' The preview's controller, given back after printing so that later previews still draw.
		Dim ctlPreview As Printing.PrintController = PrintDocument1.PrintController

		lRowCnt = GetCheckedListCount()
		' With two or more rows checked, each is printed as its own job after one confirmation.
		' With one or none checked, the card of the current row is previewed and printed.
		If lRowCnt > 1 Then
			If MyYesNo("선택된 " & lRowCnt & "건을 정말 인쇄할까요?", "인쇄", False) = Windows.Forms.DialogResult.No Then
				Exit Sub
			End If

			m_bMultiPrint = True
			m_iPrintRow = 0
			' Mono's preview control leaves its own controller on the document, so print through the standard one.
			PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New Printing.StandardPrintController)

			' PrintDocument.Print raises PrintPage before returning, so setting m_iPrintRow just
			' before each call decides which row is drawn.
			For Each dgRow In dgList.Rows
				If dgRow.Cells("colChk").Value = 1 Then
					m_iPrintRow = dgRow.Index
					PrintDocument1.Print()
				End If
			Next

			m_bMultiPrint = False
		Else
			m_bMultiPrint = False
			PrintPreviewControl1.InvalidatePreview()

			If MyYesNo("정말 인쇄할까요?", "인쇄", False) = Windows.Forms.DialogResult.No Then
				Exit Sub
			End If

			PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New Printing.StandardPrintController)
			PrintDocument1.Print()
		End If
		' Both early exits happen before the controller is replaced, so this line runs whenever it
		' was changed.
		PrintDocument1.PrintController = ctlPreview
	End Sub

	Private Sub GetPrintDatas()
		' Clearing first keeps an empty slot from showing the previous asset's value. The old
		' picture is disposed before being replaced.
		Array.Clear(m_sDatas, 0, m_sDatas.Length)
		Dim oldImg As Image = pic1.Image
		pic1.Image = Nothing
		If oldImg IsNot Nothing Then oldImg.Dispose()

		Dim dgRow As DataGridViewRow = dgList.CurrentRow
		' With no current row the card prints empty, even in multi-print mode, because this check
		' comes before m_iPrintRow is used.
		If dgRow Is Nothing Then
			Exit Sub
		End If

		If m_bMultiPrint Then
			dgRow = dgList.Rows(m_iPrintRow)
		End If

		m_sDatas(0, 2) = dgRow.Cells("itemname").Value
		m_sDatas(1, 2) = dgRow.Cells("assetname").Value
		m_sDatas(2, 2) = dgRow.Cells("modelname").Value
		m_sDatas(3, 2) = dgRow.Cells("spec").Value
		' ToString turns the DBNull from an unmatched LEFT JOIN into an empty string; customer,
		' officer and user come from such joins.
		m_sDatas(4, 2) = dgRow.Cells("compname").Value.ToString
		m_sDatas(5, 2) = dgRow.Cells("buydate").Value
		m_sDatas(6, 2) = Format(dgRow.Cells("buyamount").Value, "#,##0")
		m_sDatas(7, 2) = dgRow.Cells("usestat_name").Value
		m_sDatas(9, 0) = dgRow.Cells("zonename").Value
		m_sDatas(9, 1) = dgRow.Cells("deptname").Value
		m_sDatas(11, 0) = dgRow.Cells("offrname").Value.ToString
		m_sDatas(11, 1) = dgRow.Cells("username").Value.ToString
		m_sDatas(13, 0) = dgRow.Cells("bcode").Value
		m_sDatas(13, 1) = dgRow.Cells("serialno").Value
		If (b_AddDetailsView = True) Then
			' Extra slot k goes to card row index 15 + 2 * (k \ 2), in the left half for even k
			' and the right half for odd k, under its label from RefsLabels. Slot 2, for example,
			' lands in row index 17, slot 0.
			If (s_AddColumnName(0) <> "") Then m_sDatas(15, 0) = dgRow.Cells(s_AddColumnName(0)).Value
			If (s_AddColumnName(1) <> "") Then m_sDatas(15, 1) = dgRow.Cells(s_AddColumnName(1)).Value
			If (s_AddColumnName(2) <> "") Then m_sDatas(17, 0) = dgRow.Cells(s_AddColumnName(2)).Value
			If (s_AddColumnName(3) <> "") Then m_sDatas(17, 1) = dgRow.Cells(s_AddColumnName(3)).Value
			If (s_AddColumnName(4) <> "") Then m_sDatas(19, 0) = dgRow.Cells(s_AddColumnName(4)).Value
			If (s_AddColumnName(5) <> "") Then m_sDatas(19, 1) = dgRow.Cells(s_AddColumnName(5)).Value
			If (s_AddColumnName(6) <> "") Then m_sDatas(21, 0) = dgRow.Cells(s_AddColumnName(6)).Value
			If (s_AddColumnName(7) <> "") Then m_sDatas(21, 1) = dgRow.Cells(s_AddColumnName(7)).Value
		End If

		Dim drPic As System.Data.Common.DbDataReader = Nothing
		Dim sSql As String

		sSql = "SELECT img1 FROM assets"
		' The code is appended without quotes, so the match relies on code being numeric.
		sSql = sSql & " WHERE code =" & dgRow.Cells("code").Value.ToString
		If gDB.ExecuteReader(sSql, drPic) Then
			' The reader is closed on both paths. When no row is found, a message is shown and the
			' card has no picture.
			If drPic.Read = False Then
				drPic.Close()
				MyMsg("데이터를 찾을 수 없습니다.", "")
				Exit Sub
			End If

			If Not (drPic("img1") Is DBNull.Value) Then
				pic1.Image = Image.FromStream(BlobToStream(drPic("img1")))
			End If

			drPic.Close()
		End If
	End Sub
	''' <summary>
	''' Fills the fourteen fixed rows and the picture like GetPrintDatas, but without the extra
	''' fields, the multi-print row, or disposal of the old image.
	''' </summary>
	Private Sub GetPrintDatas_OLD_20161130()
		Array.Clear(m_sDatas, 0, m_sDatas.Length)

		pic1.Image = Nothing

		Dim dgRow As DataGridViewRow = dgList.CurrentRow
		If dgRow Is Nothing Then
			Exit Sub
		End If

		m_sDatas(0, 2) = dgRow.Cells("itemname").Value
		m_sDatas(1, 2) = dgRow.Cells("assetname").Value
		m_sDatas(2, 2) = dgRow.Cells("modelname").Value
		m_sDatas(3, 2) = dgRow.Cells("spec").Value
		m_sDatas(4, 2) = dgRow.Cells("compname").Value.ToString
		m_sDatas(5, 2) = dgRow.Cells("buydate").Value
		m_sDatas(6, 2) = Format(dgRow.Cells("buyamount").Value, "#,##0")
		m_sDatas(7, 2) = dgRow.Cells("usestat_name").Value
		m_sDatas(9, 0) = dgRow.Cells("zonename").Value
		m_sDatas(9, 1) = dgRow.Cells("deptname").Value
		m_sDatas(11, 0) = dgRow.Cells("offrname").Value.ToString
		m_sDatas(11, 1) = dgRow.Cells("username").Value.ToString
		m_sDatas(13, 0) = dgRow.Cells("bcode").Value
		m_sDatas(13, 1) = dgRow.Cells("serialno").Value

		Dim drPic As System.Data.Common.DbDataReader = Nothing
		Dim sSql As String
		sSql = "SELECT img1 FROM assets"
		sSql = sSql & " WHERE code =" & dgRow.Cells("code").Value.ToString
		If gDB.ExecuteReader(sSql, drPic) Then
			If drPic.Read = False Then
				drPic.Close()
				MyMsg("데이터를 찾을 수 없습니다.", "")
				Exit Sub
			End If

			If Not (drPic("img1") Is DBNull.Value) Then
				pic1.Image = Image.FromStream(BlobToStream(drPic("img1")))
			End If

			drPic.Close()
		End If
	End Sub

	Private Sub dgList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellClick
		If e.RowIndex < 0 Then Return
		If e.ColumnIndex <> 0 Then Return

		' A click on the checkbox column sets 1 when the value is 0, and 0 for any other value.
		If dgList.Item(0, dgList.CurrentRow.Index).Value = 0 Then
			dgList.Item(0, dgList.CurrentRow.Index).Value = 1
		Else
			dgList.Item(0, dgList.CurrentRow.Index).Value = 0
		End If
	End Sub

	Private Function GetCheckedListCount() As Integer
		GetCheckedListCount = 0
		For Each r As DataGridViewRow In dgList.Rows
			' Counts rows whose checkbox equals 1; btnPrint uses the count to choose between batch
			' and single printing.
			If r.Cells("colChk").Value = 1 Then
				GetCheckedListCount = GetCheckedListCount + 1
			End If
		Next
	End Function

	Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
		' Sets the checkbox of every loaded row to match chkAll. Rows loaded later by
		' Refresh_Sheet start at 0 again.
		For Each r As DataGridViewRow In dgList.Rows
			If chkAll.Checked Then
				r.Cells(0).Value = 1
			Else
				r.Cells(0).Value = 0
			End If
		Next
	End Sub
End Class
