Option Explicit On

Imports System.Text

Partial Public Class frmAssetsMast
	Inherits System.Windows.Forms.Form

	' 바코드 제조사별 명령어
	Private m_sLastValue As String

	''' <summary>
	''' Builds one label's full command string for the grid row at rowIndex and writes it to
	''' SerialPort1. It branches on m_sBarcodePrintModel, so BarCodePrint_PortOpen must have set it
	''' first. Setting values are millimetres and are multiplied by 8 to give printer coordinates,
	''' matching the per-millimetre scale BarCodePrint_CmdInit uses for the label size.
	''' </summary>
	Private Sub BarCodePrint_CmdData(rowIndex As Integer)
		Dim BarCodePoint As System.Drawing.Point
		Dim cmdstr As String

		Dim MG_T As Integer			' 라벨 위 여백
		Dim MG_L As Integer			' 라벨 왼쪽 여백
		Dim MG_R As Integer			' 라벨 우측 여백
		Dim MG_B As Integer			' 라벨 아래 여백
		Dim MG_C As Integer			' 라벨 중간 여백
		Dim LabelW As Integer		' 라벨 넓이
		Dim LabelH As Integer		' 라벨 높이
		Dim ItemTitle(4) As Double	'항목 제목
		Dim ItemData(4) As Double	'항목 내용
		Dim Item_X(4) As Double
		Dim Item_Y(4) As Double
		Dim ItemValTop(4) As Double
		Dim ItemText(4) As String
		Dim ItemVal(4) As String
		Dim BarCode As String	' 바코드 내용
		Dim Font_Type As String
		Dim Font_Size As String
		Dim Barcode_Type As String ' 바코드 타입
		Dim Barcode_Height As Integer	' 바코드 높이
		Dim Barcode_Text As Integer	' 사람이 읽을수 있는 문자 출력 유무
		Dim Barcode_width As Integer	' 바코드 너비
		Dim Barcode_rate As Integer	' 바코드 비율
		Dim Barcode_Type_i As Integer
		Dim vNumCopies As Integer

		MG_T = CInt(GetLocalSetting("BarCodePrint_MG_T", "2"))
		MG_L = CInt(GetLocalSetting("BarCodePrint_MG_L", "2"))
		MG_R = CInt(GetLocalSetting("BarCodePrint_MG_R", "2"))
		MG_B = CInt(GetLocalSetting("BarCodePrint_MG_B", "0"))
		' The divider between the title column and the value column sits 14 mm right of the left
		' margin. With the defaults that is 16.
		MG_C = MG_L + 14
		LabelW = CInt(GetLocalSetting("BarCodePrint_LabelWidth", "50"))
		LabelH = CInt(GetLocalSetting("BarCodePrint_LabelHeight", "30"))
		Font_Type = "K"
		Font_Size = "1"
		Barcode_Type = GetLocalSetting("BarCodePrint_BarcodeType", "128")
		Barcode_Height = CInt(GetLocalSetting("BarCodePrint_BarcodeHeight", "5"))
		Barcode_Text = CInt(GetLocalSetting("BarCodePrint_BarcodeHuman", "1"))
		Barcode_width = CInt(GetLocalSetting("BarCodePrint_BarcodeWidth", "2"))

		vNumCopies = CInt(numCopies.Value)

		' 바코드 데이터 settings
		BarCode = dgList.Item("bcode", rowIndex).Value


		' A row without a barcode sends nothing. BarCodePrint_Main still unchecks it and waits its
		' delay.
		If BarCode = "" Then
			Exit Sub
		End If

		Dim i As Integer
		Dim cnt As Integer = 0
		Dim itemNames() As String = New String() {"itemname", "assetname", "modelname", "buydate", "buyamount"}
		Dim tmpName As String

		' Each of the five slots is printed only if its ItemChk setting is "1". The grid column
		' comes from its ItemVal setting, or from itemNames by default. Enabled items are packed
		' into the first cnt array entries, so a disabled slot leaves no gap.
		For i = 0 To 4
			If GetLocalSetting("BarCodePrint_ItemChk" & (i + 1), "1") = "1" Then
				tmpName = GetLocalSetting("BarCodePrint_ItemVal" & (i + 1), itemNames(i))
				ItemText(cnt) = dgList.Columns(tmpName).HeaderText
				ItemVal(cnt) = dgList.Item(tmpName, rowIndex).FormattedValue
				cnt += 1
			End If
		Next

		' The string setting is added to the integer margin before CInt. With the defaults, 2 +
		' "1" gives X = 3.
		BarCodePoint.X = CInt(MG_L + GetLocalSetting("BarCodePrint_BarcodeLeft", "1"))
		' The barcode is anchored to the bottom of the label. With the defaults, 30 - 0 - 5 = 25,
		' and the human-readable line reserves 5 mm more, which leaves Y = 20.
		BarCodePoint.Y = LabelH - MG_B - Barcode_Height
		If Barcode_Text = 1 Then BarCodePoint.Y -= 5

		Dim PH As Double
		' PH is the height of one item row: the space from the top margin to 1 mm above the
		' barcode, split over cnt rows. With the defaults and five items, (20 - 2 - 1) / 5 = 3.4.
		PH = BarCodePoint.Y - MG_T - 1
		PH = PH / cnt

		Dim IRP As Double
		' IRP offsets the text inside its row: half the row height less 1.5. With PH = 3.4 that is
		' 0.2.
		IRP = (PH / 2) - 1.5

		' ItemData(i) is the lower boundary of row i, for example 2 + 3.4 = 5.4 for the first row.
		' ItemTitle(i) is the text top, for example 2 + 0.2 = 2.2. Titles start 1 mm inside the
		' left margin and values start 1 mm right of the divider.
		For i = 0 To (cnt - 1)
			ItemData(i) = MG_T + (i + 1) * PH
			Item_X(i) = MG_L + 1
			ItemTitle(i) = MG_T + i * PH + IRP
			Item_Y(i) = MG_C + 1
			ItemValTop(i) = ItemTitle(i)
		Next

		' When the rate setting is "0", a ratio is chosen by symbology. 25, 25C, 39, 39C and CODA
		' get twice the width, 93 gets three times, and all others equal the width. A width of 2
		' gives 4, 6 or 2. Any other setting multiplies the width, so "3" gives 6.
		If GetLocalSetting("BarCodePrint_BarcodeRate", "0") = "0" Then
			If Barcode_Type = "25" OrElse Barcode_Type = "25C" OrElse Barcode_Type = "39" OrElse Barcode_Type = "39C" OrElse Barcode_Type = "CODA" Then
				Barcode_rate = Barcode_width * 2
			ElseIf Barcode_Type = "93" Then
				Barcode_rate = Barcode_width * 3
			Else
				Barcode_rate = Barcode_width
			End If
		Else
			Barcode_rate = CInt(Barcode_width * GetLocalSetting("BarCodePrint_BarcodeRate", "0"))
		End If

		' Only this model takes a numeric symbology code in its barcode command. Unknown types
		' fall back to 0, the same code as 39.
		If m_sBarcodePrintModel.Equals("SLP-T400") Then
			Select Case Barcode_Type
				Case "128"
					Barcode_Type_i = 1
				Case "EAN128"
					Barcode_Type_i = 9
				Case "25", "25C"
					Barcode_Type_i = 2
				Case "39", "39C"
					Barcode_Type_i = 0
				Case "93"
					Barcode_Type_i = 4
				Case "EAN13"
					Barcode_Type_i = 7
				Case "EAN8", "EAN8+2", "EAN8+5"
					Barcode_Type_i = 8
				Case "CODA"
					Barcode_Type_i = 3
				Case "UPCA", "UPCA+2", "UPCA+5"
					Barcode_Type_i = 5
				Case "UPCE", "UPCE+2", "UPCE+5"
					Barcode_Type_i = 6
				Case Else
					Barcode_Type_i = 0
			End Select
		End If

		cmdstr = ""

		Select Case m_sBarcodePrintModel
			Case "TTP-243"
				' The barcode content is put into counter @1, and the BARCODE command later prints
				' from @1 instead of embedding the text.
				cmdstr = cmdstr & "CLS " & vbNewLine
				cmdstr = cmdstr & ("SET COUNTER @1 1" & vbNewLine)
				cmdstr = cmdstr + ("@1=""" & BarCode & """" & vbNewLine)
			Case "SLP-T400"   '추가된부분
				cmdstr = cmdstr & "CB" & vbNewLine
		End Select
		' Two boxes are drawn: one around the item area, ending 1 mm above the barcode, and one
		' from half a millimetre above the barcode to the bottom margin. A vertical line at MG_C
		' splits titles from values.
		If GetLocalSetting("BarCodePrint_GridLine", "1") = "1" Then
			Select Case m_sBarcodePrintModel
				Case "TTP-243"
					cmdstr = cmdstr & "BOX " & (MG_L * 8) & "," & (MG_T * 8) & "," & ((LabelW - MG_R) * 8) & "," & ((BarCodePoint.Y - 1) * 8) & ",2" & vbNewLine
					cmdstr = cmdstr & "BOX " & (MG_L * 8) & "," & ((BarCodePoint.Y - 0.5) * 8) & "," & ((LabelW - MG_R) * 8) & "," & ((LabelH - MG_B) * 8) & ",2" & vbNewLine
					cmdstr = cmdstr & "BAR " & (MG_C * 8) & "," & (MG_T * 8) & ",2," & ((BarCodePoint.Y - 1 - MG_T) * 8) & vbNewLine
					' Separators are drawn only between rows. The lower boundary of the last row
					' equals the bottom edge of the first box (MG_T + cnt * PH = BarCodePoint.Y -
					' 1).
					For i = 0 To (cnt - 2)
						cmdstr = cmdstr & "BAR " & (MG_L * 8) & "," & (ItemData(i) * 8) & "," & ((LabelW - MG_L - MG_R) * 8) & ",2" & vbNewLine
					Next
				Case "SLP-T400"   '추가된부분
					cmdstr = cmdstr & "BD" & (MG_L * 8) & "," & (MG_T * 8) & "," & ((LabelW - MG_R) * 8) & "," & ((BarCodePoint.Y - 1) * 8) & ",B,2" & vbNewLine
					cmdstr = cmdstr & "BD" & (MG_L * 8) & "," & ((BarCodePoint.Y - 0.5) * 8) & "," & ((LabelW - MG_R) * 8) & "," & ((LabelH - MG_B) * 8) & ",B,2" & vbNewLine

					cmdstr = cmdstr & "BD" & (MG_C * 8) & "," & (MG_T * 8) & "," & (MG_C * 8 + 2) & "," & ((BarCodePoint.Y - 1) * 8) & ",O" & vbNewLine
					For i = 0 To (cnt - 2)
						cmdstr = cmdstr & "BD" & (MG_L * 8) & "," & (ItemData(i) * 8) & "," & ((LabelW - MG_R) * 8) & "," & (ItemData(i) * 8 + 2) & ",O" & vbNewLine
					Next
			End Select

		End If
		' Each item row prints its grid column header as the title and the formatted cell value
		' beside it, both at the same top.
		For i = 0 To (cnt - 1)
			Select Case m_sBarcodePrintModel
				Case "TTP-243"
					cmdstr = cmdstr & "TEXT " & (Item_X(i) * 8) & "," & (ItemTitle(i) * 8) & ",""" & Font_Type & """ ,0," & Font_Size & "," & Font_Size & ",""" & ItemText(i) & """" & vbNewLine
					cmdstr = cmdstr & "TEXT " & (Item_Y(i) * 8) & "," & (ItemValTop(i) * 8) & ",""" & Font_Type & """ ,0," & Font_Size & "," & Font_Size & ",""" & ItemVal(i) & """" & vbNewLine
				Case "SLP-T400"
					cmdstr = cmdstr & "T" & (Item_X(i) * 8) & "," & (ItemTitle(i) * 8) & ",b,1,1,0,0,N,N,'" & ItemText(i) & "'" & vbNewLine
					cmdstr = cmdstr & "T" & (Item_Y(i) * 8) & "," & (ItemValTop(i) * 8) & ",b,1,1,0,0,N,N,'" & ItemVal(i) & "'" & vbNewLine

			End Select
		Next

		Select Case m_sBarcodePrintModel
			Case "TTP-243"
				cmdstr = cmdstr & "BARCODE " & (BarCodePoint.X * 8) & "," & (BarCodePoint.Y * 8) & ",""" & Barcode_Type & """," & (Barcode_Height * 8) & "," & Barcode_Text & ",0," & Barcode_width & "," & Barcode_rate & ",@1" & vbNewLine

			Case "SLP-T400"
				cmdstr = cmdstr & "B1" & (BarCodePoint.X * 8) & "," & (BarCodePoint.Y * 8) & "," & Barcode_Type_i & "," & Barcode_width & "," & Barcode_rate & "," & (Barcode_Height * 8) & ",0," & Barcode_Text & ",0,'" & BarCode & "'" & vbNewLine

		End Select

		' The print command asks for one label set, repeated vNumCopies times from the form's copy
		' counter.
		Select Case m_sBarcodePrintModel
			Case "TTP-243"
				cmdstr = cmdstr + ("PRINT 1," & vNumCopies & vbNewLine)
			Case "SLP-T400"
				cmdstr = cmdstr + ("P1," & vNumCopies & vbNewLine)
		End Select

		' The command text, which includes header and cell text, is encoded with code page 51949
		' before it is written as raw bytes.
		Dim bytes() As Byte = Encoding.GetEncoding(51949).GetBytes(cmdstr)
		SerialPort1.Write(bytes, 0, bytes.Length)
	End Sub

	Private Sub BarCodePrint_CmdTest()
	End Sub

	' Opens SerialPort1 on the port, speed and model saved by frmOptionsPC.
	Private Function BarCodePrint_PortOpen() As Boolean
		' The model is saved in the shared field that BarCodePrint_CmdInit and
		' BarCodePrint_CmdData branch on. Without both a model and a port, nothing is opened and
		' the caller stops.
		m_sBarcodePrintModel = GetLocalSetting("BarCodePrint_Model", "")
		Dim sPort As String = GetLocalSetting("BarCodePrint_Port", "")
		If m_sBarcodePrintModel = "" OrElse sPort = "" Then
			MyMsg("환경설정(개별)에서 바코드 프린터의 모델과 포트를 먼저 설정해주십시요.", "")
			Return False
		End If
		Try
			' An open port is closed first because SerialPort does not allow PortName to be
			' changed while it is open.
			If SerialPort1.IsOpen Then SerialPort1.Close()
			SerialPort1.PortName = sPort
			SerialPort1.BaudRate = CInt(GetLocalSetting("BarCodePrint_BaudRate", "9600"))
			SerialPort1.Open()
		Catch ex As Exception
			MyMsg("바코드 프린터 포트(" & sPort & ")를 열 수 없습니다." & ControlChars.NewLine & ex.Message, "")
			Return False
		End Try
		Return True
	End Function

	' Sends the label size, gap and print direction for the model.
	Private Sub BarCodePrint_CmdInit()
		Dim LabelW As Integer = CInt(GetLocalSetting("BarCodePrint_LabelWidth", "50"))
		Dim LabelH As Integer = CInt(GetLocalSetting("BarCodePrint_LabelHeight", "30"))
		Dim LabelGap As Integer = CInt(GetLocalSetting("BarCodePrint_LabelGap", "3"))
		' The reverse setting turns the print direction around: 1 instead of 0 for one model, B
		' instead of T for the other.
		Dim bReverse As Boolean = GetLocalSetting("BarCodePrint_Reverse", "0") = "1"
		Dim cmdstr As String = ""

		Select Case m_sBarcodePrintModel
			Case "TTP-243"
				' Size and gap are given in millimetres for this model.
				cmdstr = cmdstr & "SIZE " & LabelW & " mm," & LabelH & " mm" & vbNewLine
				cmdstr = cmdstr & "GAP " & LabelGap & " mm,0 mm" & vbNewLine
				cmdstr = cmdstr & "DIRECTION " & IIf(bReverse, "1", "0") & vbNewLine
			Case "SLP-T400"
				' This model takes size and gap in the same 8-per-millimetre units as
				' BarCodePrint_CmdData, with G marking a gap-sensed label.
				cmdstr = cmdstr & "SW" & (LabelW * 8) & vbNewLine
				cmdstr = cmdstr & "SL" & (LabelH * 8) & "," & (LabelGap * 8) & ",G" & vbNewLine
				cmdstr = cmdstr & "SO" & IIf(bReverse, "B", "T") & vbNewLine
		End Select

		Dim bytes() As Byte = Encoding.GetEncoding(51949).GetBytes(cmdstr)
		SerialPort1.Write(bytes, 0, bytes.Length)
	End Sub

	Private Sub BarCodePrint_PortClose()
		If SerialPort1.IsOpen Then SerialPort1.Close()
	End Sub

	''' <summary>
	''' Opens the port, sends the label setup once, then sends one label command per checked row and
	''' closes the port. Rows are unchecked as they are sent, so running it again does not reprint
	''' them.
	''' </summary>
	Private Sub BarCodePrint_Main()
		If BarCodePrint_PortOpen() = False Then Exit Sub

		Call BarCodePrint_CmdInit()

		Dim v_Delay As Long
		v_Delay = 100
		Dim cnt As Integer = 0
		' The 100 ms pause per label becomes 200 ms once more than 100 rows are checked. Counting
		' stops as soon as the limit is passed.
		If dgList.RowCount > 100 Then
			For i As Integer = 0 To dgList.RowCount - 1
				If dgList.Item("colChk", i).Value = 1 Then
					cnt += 1
				End If
				If cnt > 100 Then
					v_Delay = 200
					Exit For
				End If
			Next
		End If

		For i As Integer = 0 To dgList.RowCount - 1
			If dgList.Item("colChk", i).Value = 1 Then
				Call BarCodePrint_CmdData(i)
				dgList.Item("colChk", i).Value = 0
				System.Threading.Thread.Sleep(CInt(v_Delay)) '충분한 시간이 필요
			End If
		Next

		Call BarCodePrint_PortClose()

	End Sub

	''' <summary>
	''' Works out what to print before calling BarCodePrint_Main. If no row is checked, the current
	''' row becomes the single label, as long as it has a barcode. Otherwise at least one checked
	''' row must have a barcode. The confirmation shows only the count of checked rows that have
	''' barcodes.
	''' </summary>
	Private Sub btnBarCodePrint_Click(sender As System.Object, e As System.EventArgs) Handles btnBarCodePrint.Click
		If dgList.CurrentRow Is Nothing Then
			MyMsg("먼저 인쇄할 자료를 조회후 선택해주십시요.", "")
			Exit Sub
		End If

		Dim vRowIndexCnt As Integer = 0
		Dim vLblCnt As Integer = 0

		Dim vRow As DataGridViewRow

		For Each vRow In dgList.Rows
			With vRow
				If .Cells("colChk").Value = 1 Then
					vRowIndexCnt += 1
					If .Cells("bcode").Value <> "" Then
						vLblCnt += 1
					End If
				End If
			End With
		Next

		If vRowIndexCnt = 0 Then
			If dgList.Item("bcode", dgList.CurrentRow.Index).Value = "" Then
				MyMsg("바코드가 입력되지 않은 자료는 라벨을 인쇄할수 없습니다.", "")
				Exit Sub
			End If

			dgList.Item("colChk", dgList.CurrentRow.Index).Value = 1
			vRowIndexCnt = 1
			vLblCnt = 1
		Else
			If vLblCnt = 0 Then
				MyMsg("선택된 자료 중 바코드가 입력된 자료가 한건도 없습니다." & vbCrLf & vbCrLf & "바코드가 입력되지 않은 자료는 라벨을 인쇄할수 없습니다.", "")
				Exit Sub
			End If
		End If

		If MyYesNo("정말 " & vLblCnt & "건의 라벨을 인쇄하시겠습니까?", "라벨인쇄", False) = Windows.Forms.DialogResult.No Then
			Exit Sub
		End If

		BarCodePrint_Main()
	End Sub

	''' <summary>
	''' Toggles the detail panel between a collapsed height equal to the button and a fixed 115. The
	''' button's arrow text records which state it is in.
	''' </summary>
	Private Sub btnSlide_Click(sender As System.Object, e As System.EventArgs) Handles btnSlide.Click
		If btnSlide.Text = "↑" Then
			pnlDetailSub.Height = btnSlide.Height
			btnSlide.Text = "↕"
		Else
			pnlDetailSub.Height = 115
			btnSlide.Text = "↑"
		End If
	End Sub

	''' <summary>
	''' Shared by all six picture options. Each option's Text must be its number, which selects the
	''' img column to load. optPic1.Tag holds the number currently shown, so clicking the shown
	''' option does nothing.
	''' </summary>
	Private Sub optPic1_Click(sender As System.Object, e As System.EventArgs) Handles optPic1.Click, _
																																										optPic2.Click, _
																																										optPic3.Click, _
																																										optPic4.Click, _
																																										optPic5.Click, _
																																										optPic6.Click
		Dim vIndex As Integer
		Dim vSQL As String
		Dim vRd As System.Data.Common.DbDataReader = Nothing
		Dim vCode As String
		Dim vCodeNum As Long

		If dgList.CurrentRow Is Nothing Then Exit Sub

		vIndex = CInt(DirectCast(sender, RadioButton).Text)
		If optPic1.Tag = vIndex.ToString Then
			Exit Sub
		End If

		optPic1.Tag = vIndex.ToString
		vCode = dgList.Item("code", dgList.CurrentRow.Index).Value
		' A code that is not a whole number ends the load. The Tag has already been updated by
		' then.
		If Not Long.TryParse(vCode, vCodeNum) Then Exit Sub
		vSQL = "SELECT img" & optPic1.Tag
		vSQL = vSQL & " FROM assets"
		vSQL = vSQL & " WHERE code =" & vCodeNum

		If gDB.ExecuteReader(vSQL, vRd) = False Then Exit Sub

		If vRd.Read() = False Then
			vRd.Close()
			MyMsg("데이터를 찾을 수 없습니다.", "")
			Exit Sub
		End If

		' A NULL image column shows the PictureBox's ErrorImage instead of leaving the previous
		' picture.
		If IsDBNull(vRd.Item("img" & optPic1.Tag)) = False Then
			pic1.Image = System.Drawing.Image.FromStream(DirectCast(mjDBLibBase.mjDBFunc.BlobToStream(vRd.Item("img" & optPic1.Tag)), System.IO.Stream))
		Else
			pic1.Image = pic1.ErrorImage
		End If

		vRd.Close()
	End Sub

	Private Sub btnDataMainCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnDataMainCopy.Click
		DataMainCopy()
	End Sub

	Private Sub DataMainCopy()
		Dim drv As DataGridViewRow
		Dim vCode As String

		drv = dgList.CurrentRow
		If drv Is Nothing Then
			MyMsg("복사할 자료를 먼저 선택해주세요.", "")
			Exit Sub
		End If

		' Opens the save form in copy mode, seeded with the current row's code.
		vCode = drv.Cells("code").Value.ToString()

		ShowSaveFormMain(enmSaveMode.SM_COPY, vCode)
	End Sub

	Private Sub chkCellMode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCellMode.CheckedChanged
		If chkCellMode.Checked Then
			' With the checkbox on, single cells can be selected and whole rows only through their
			' headers. With it off, every click selects the full row.
			dgList.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
		Else
			dgList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
		End If
	End Sub

	''' <summary>
	''' Builds a usestat condition from the Tag values of the checkboxes in pnlStateCheck. It
	''' returns an empty string when none or six are checked. One checked gives an equality.
	''' COUNT_AssetStatType - 1 checked excludes the unchecked tags with &lt;&gt;. Otherwise an IN
	''' list is built, for example tags 1 and 3 give "usestat IN (1,3)".
	''' </summary>
	Private Function GetSelectedStateSQL() As String
		Dim sVal As String = ""
		Dim UnsVal As String = ""
		Dim valCnt As Integer = 0

		For Each ctl As Control In pnlStateCheck.Controls
			If TypeOf (ctl) Is CheckBox Then
				If DirectCast(ctl, CheckBox).Checked Then
					sVal = sVal & "," & ctl.Tag
					valCnt += 1   '같은 값을 체크할때 체크 체크수 계산
				Else
					UnsVal = UnsVal & "," & ctl.Tag
				End If
			End If
		Next

		If valCnt = 0 OrElse valCnt = 6 Then
			Return ""
		ElseIf valCnt = 1 Then
			Return "usestat = " & sVal.Substring(1)
		ElseIf valCnt = (COUNT_AssetStatType - 1) Then
			Return "usestat <> " & UnsVal.Substring(1)
		End If

		Return "usestat IN (" & sVal.Substring(1) & ")"
	End Function

End Class
