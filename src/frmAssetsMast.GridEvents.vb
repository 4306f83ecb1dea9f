' Handles the grid side of an asset list form, where the check column "colChk" holds 1 or 0 and a
' LightYellow back color marks checked rows. The cell click, select-all, drag-sweep and
' value-change handlers all keep that color in step with the value. Refresh_Sheet_Batch_Main
' reloads dgList from mTbl and colors rows by usestat. The column layout is saved to a .dat file
' under StartupPath\DBS\FormIni and read back in the same line format. The drag handlers share the
' fields fromIndex, dragRect and dragIndex: MouseDown sets them, MouseMove starts the drag, and
' DragDrop toggles the rows in the swept range.
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Collections.Specialized

Partial Public Class frmAssetsMast
    Inherits System.Windows.Forms.Form

#Region "Constants"
    ''' <summary>
    ''' Table passed to gDB.GetNextCodeNum for barcode numbers. BcodeTotalSave writes the literal
    ''' "assets" in its SQL, so the two must change together.
    ''' </summary>
    Const TBL_NAME As String = "assets"
#End Region

#Region "Check Box Event Functions"
    ''' <summary>
    ''' One handler serves all six state boxes, and each box's Tag picks the setting key, e.g. Tag 3
    ''' writes "ViewState3". Click is raised by user clicks, so setting Checked from code does not
    ''' store anything.
    ''' </summary>
    Private Sub chkState1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkState1.Click, chkState6.Click, chkState5.Click, chkState4.Click, chkState3.Click, chkState2.Click
        ''''상태보기 상태 변경시 
        Dim chk As CheckBox = DirectCast(sender, CheckBox)
        cfgFile.SetData("ViewState" & chk.Tag, chk.Checked)
    End Sub
#End Region
#Region "Form Event Functions"
    ''' <summary>
    ''' Stores the current splitter distance under "Spliter1_Dist" when the form closes.
    ''' </summary>
    Private Sub frmAssetsMast_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ''''''splitter 위치 변화시 기록 
        cfgFile.SetData("Spliter1_Dist", SplitContainer1.SplitterDistance)
    End Sub

#End Region

#Region "DataGridView Event Functions"

    Private Sub btnQuery2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery2.Click
        Refresh_TreeView()
    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. A click on column 0 flips the check value on the
    ''' current row, and any value other than 0 becomes 0. The row color is then set by
    ''' dgList_CellValueChanged.
    ''' </summary>
    Private Sub dgList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellClick
        If e.RowIndex < 0 Then Return
        If e.ColumnIndex = 0 Then
            If dgList.Item(0, dgList.CurrentRow.Index).Value = 0 Then
                dgList.Item(0, dgList.CurrentRow.Index).Value = 1
            Else
                dgList.Item(0, dgList.CurrentRow.Index).Value = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts rows whose colChk is exactly 1. GetCheckedArray sizes its array from this count, so
    ''' both must use the same test.
    ''' </summary>
    Private Function GetCheckedListCount() As Integer
        Dim iCnt As Integer = 0
        For Each r As DataGridViewRow In dgList.Rows
            If r.Cells("colChk").Value = 1 Then
                iCnt += 1
            End If
        Next
        Return iCnt
    End Function

    ''' <summary>
    ''' Sets every row to 1 or 0 and paints it directly, so the highlight matches without waiting
    ''' for a per-row click.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Dim r As DataGridViewRow

        If chkAll.Checked = True Then
            For Each r In dgList.Rows
                r.Cells("colChk").Value = 1
                r.DefaultCellStyle.BackColor = Color.LightYellow
            Next
        Else
            For Each r In dgList.Rows
                r.Cells("colChk").Value = 0
                r.DefaultCellStyle.BackColor = Color.Empty
            Next
        End If
    End Sub
    ''' <summary>
    ''' Binds mTbl to dgList, then colors each row by its usestat: repair, lend and not-in-use rows
    ''' get GreenYellow, loss and deleted rows get Coral. DispTotal runs after the coloring.
    ''' </summary>
    Public Sub Refresh_Sheet_Batch_Main()
        Dim irow As Integer = 0
        Dim iRowCount As Integer
        Dim sSql As String = mSELECT & mFROM
        TableToDataGrid(mTbl, dgList, "", "")

        iRowCount = dgList.Rows.Count - 1
        ' iRowCount is Count - 1, so the loop visits indexes 0 to Count-1, every row once.
        For irow = 0 To iRowCount
            Dim stat As enmAssetStatType = dgList.Item("usestat", irow).Value
            Select Case stat
                Case enmAssetStatType.CD_REPAIR, enmAssetStatType.CD_LEND, enmAssetStatType.CD_NOTUSE
                    dgList.Rows(irow).DefaultCellStyle.BackColor = Color.GreenYellow
                Case enmAssetStatType.CD_LOSS, enmAssetStatType.CD_DEL
                    dgList.Rows(irow).DefaultCellStyle.BackColor = Color.Coral
                Case Else
                    ' Clearing the whole style also drops any LightYellow check highlight left on
                    ' that row.
                    dgList.Rows(irow).DefaultCellStyle = Nothing

            End Select
        Next
        DispTotal()
    End Sub

    ''' <summary>
    ''' Returns the code values of checked rows as Longs in grid order. chkCnt must equal the number
    ''' of rows with colChk = 1, e.g. 3 gives result(0..2). With 0, the array is empty.
    ''' </summary>
    Private Function GetCheckedArray(ByVal chkCnt As Integer)
        Dim r As DataGridViewRow

        Dim idx As Integer = 0
        Dim result(chkCnt - 1) As Long

        For Each r In dgList.Rows
            If r.Cells("colChk").Value = 1 Then
                result(idx) = CLng(r.Cells("code").Value)
                idx += 1
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' Shows the column layout twice, once with For Each and once by index. idx is not reset
    ''' between the loops, so with 5 columns the first list ends 0 to 4 and the second 5 to 9.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim idx As Integer = 0
        Dim s As String = ""
        Dim r As String = ""
        Dim r2 As String = ""
        For Each col As DataGridViewColumn In dgList.Columns

            s = String.Format("{0},{1},{2},{3},{4}", col.HeaderText, col.DisplayIndex.ToString("D3"), col.Width, col.Visible, idx)
            r = r & s & vbCrLf
            idx += 1
        Next
        MessageBox.Show(r)

        For i As Integer = 0 To dgList.Columns.Count - 1
            Dim col As DataGridViewColumn = dgList.Columns(i)
            s = String.Format("{0},{1},{2},{3},{4}", col.HeaderText, col.DisplayIndex.ToString("D3"), col.Width, col.Visible, idx)
            r2 = r2 & s & vbCrLf
            idx += 1
        Next
        MessageBox.Show(r2)
    End Sub

    ''' <summary>
    ''' Selects all text only when focus arrives without a mouse button down, e.g. by Tab. Mouse
    ''' entry is left to MouseUp, because the click itself would place the caret and undo the
    ''' selection.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.Enter
        If Control.MouseButtons = 0 Then
            txtFind.SelectAll()
            Me.m_isSelectAllDone = True
        End If
    End Sub

    Private Sub txtFind_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.Leave
        ' Resetting the flag lets the next entry into the box select all again.
        Me.m_isSelectAllDone = False
    End Sub

    Private Sub txtFind_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFind.MouseUp
        ' Selects all only on the first mouse-up after entry, and only if the user has not
        ' drag-selected text. Later clicks place the caret normally.
        If (Not Me.m_isSelectAllDone) AndAlso (Me.txtFind.SelectionLength = 0) Then
            Me.txtFind.SelectAll()
            Me.m_isSelectAllDone = True
        End If
    End Sub
#End Region

#Region "DragDrop DataGridView "

    ''' <summary>
    ''' The drop point arrives in screen coordinates and must be converted to grid coordinates
    ''' before hit-testing. A drop outside any row gives -1 and is ignored.
    ''' </summary>
    Private Sub dgList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgList.DragDrop
        Dim p As Point = Me.dgList.PointToClient(New Point(e.X, e.Y))
        Me.dragIndex = Me.dgList.HitTest(p.X, p.Y).RowIndex
        If Me.dragIndex < 0 Then Return

        If e.Effect = DragDropEffects.Move Then
            Dim row As DataGridViewRow = DirectCast(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
            ' Toggles every row from the start row to the drop row inclusive, in either direction.
            ' E.g. a drag from row 2 to row 5 flips rows 2, 3, 4 and 5, so an already checked row
            ' in the range becomes unchecked.
            If Me.fromIndex > Me.dragIndex Then
                For i As Integer = Me.dragIndex To Me.fromIndex
                    If Me.dgList.Rows(i).Cells("colChk").Value = 1 Then
                        Me.dgList.Rows(i).Cells("colChk").Value = 0
                        Me.dgList.Rows(i).DefaultCellStyle.BackColor = Color.Empty
                    Else
                        Me.dgList.Rows(i).Cells("colChk").Value = 1
                        Me.dgList.Rows(i).DefaultCellStyle.BackColor = Color.LightYellow
                    End If

                Next
            Else
                For i As Integer = Me.fromIndex To Me.dragIndex
                    If Me.dgList.Rows(i).Cells("colChk").Value = 1 Then
                        Me.dgList.Rows(i).Cells("colChk").Value = 0
                        Me.dgList.Rows(i).DefaultCellStyle.BackColor = Color.Empty
                    Else
                        Me.dgList.Rows(i).Cells("colChk").Value = 1
                        Me.dgList.Rows(i).DefaultCellStyle.BackColor = Color.LightYellow
                    End If

                Next
            End If
        End If
    End Sub

    Private Sub dgList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgList.DragOver
        ' Always allowing Move is what makes DragDrop take its toggle branch.
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Records the pressed row and a DragSize rectangle centered on the pointer. E.g. a 4x4 size at
    ''' (100,50) gives a rectangle at (98,48). A press outside the rows clears the rectangle, so no
    ''' drag can start.
    ''' </summary>
    Private Sub dgList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgList.MouseDown
        Me.fromIndex = Me.dgList.HitTest(e.X, e.Y).RowIndex
        If (Me.fromIndex > -1) Then
            Dim size As Size = SystemInformation.DragSize
            Me.dragRect = New Rectangle(New Point(CInt(e.X - (size.Width / 2)), CInt(e.Y - (size.Height / 2))), size)
        Else
            Me.dragRect = Rectangle.Empty
        End If
    End Sub

    Private Sub dgList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgList.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' A drag starts only once the left button moves outside that rectangle, so a plain
            ' click with slight jitter stays a click.
            If (Me.dragRect <> Rectangle.Empty) AndAlso (Not Me.dragRect.Contains(e.X, e.Y)) Then
                Me.dgList.DoDragDrop(Me.dgList.Rows(Me.fromIndex), DragDropEffects.Move)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fires for a change in any column, but always recolors from colChk of CurrentRow rather than
    ''' from e.RowIndex.
    ''' </summary>
    Private Sub dgList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellValueChanged
        If (Me.dgList.Rows.Count > 1) Then
            If Me.dgList.CurrentRow.Cells("colChk").Value = 1 Then
                Me.dgList.Rows(Me.dgList.CurrentRow.Index).DefaultCellStyle.BackColor = Color.LightYellow
            Else
                Me.dgList.Rows(Me.dgList.CurrentRow.Index).DefaultCellStyle.BackColor = Color.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the layout written by dgListSaveColumnOrder. Column lines are
    ''' "DisplayIndex,Width,Visible,columnIndex", and "RHI" and "FSZ" lines set row height and font
    ''' size. Their second values, the header height and header font size, are not applied. With no
    ''' file, the designer layout stays.
    ''' </summary>
    Private Sub dgListSetColumnOrder()
        Dim folderPath As String = Application.StartupPath & "\DBS\FormIni"
        Dim fileName As String = dgList.FindForm().Name & "_" & Me.dgList.Name & ".dat"
        Dim path As String = folderPath & "\" & fileName
        If (Not IO.File.Exists(path)) Then
            Return
        End If
        ' Read outside the Try, so file errors are not caught by the message below.
        Dim aRows() As String = IO.File.ReadAllLines(path, System.Text.Encoding.UTF8)

        ' A bad line stops the loop. Lines before it stay applied and lines after it are skipped.
        Try
            For i As Integer = 0 To aRows.Length - 1
                Dim s() As String = aRows(i).Split(","c)
                Select Case s(0)
                    Case "RHI"
                        Me.dgList.RowTemplate.Height = Integer.Parse(s(1))
                    Case "FSZ"
                        Me.dgList.DefaultCellStyle.Font = New Font(Me.dgList.DefaultCellStyle.Font.Name, Single.Parse(s(1)), Me.dgList.DefaultCellStyle.Font.Style)
                    Case Else
                        Dim idx As Integer = Integer.Parse(s(3))
                        Me.dgList.Columns(idx).DisplayIndex = Integer.Parse(s(0))
                        Me.dgList.Columns(idx).Width = Integer.Parse(s(1))
                        Me.dgList.Columns(idx).Visible = Boolean.Parse(s(2))
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SetColumnOrder Error!")
        End Try

    End Sub

    ''' <summary>
    ''' Writes one line per column in Columns order, e.g. "002,120,True,5" for the sixth column
    ''' shown third. The RHI and FSZ lines follow. The FormIni folder is not created here, so
    ''' writing fails if it is missing.
    ''' </summary>
    Private Sub dgListSaveColumnOrder()
        Dim folderPath As String = Application.StartupPath & "\DBS\FormIni"
        Dim fileName As String = dgList.FindForm().Name & "_" & Me.dgList.Name & ".dat"
        Dim path As String = folderPath & "\" & fileName
        Dim a As StringCollection = New StringCollection
        Dim idx As Integer = 0
        For Each col As DataGridViewColumn In Me.dgList.Columns
            a.Add(String.Format("{0},{1},{2},{3}", col.DisplayIndex.ToString("D3"), col.Width, col.Visible, idx))
            idx += 1
        Next
        a.Add(String.Format("{0},{1},{2}", "RHI", Me.dgList.RowTemplate.Height, Me.dgList.ColumnHeadersHeight))
        a.Add(String.Format("{0},{1},{2}", "FSZ", Me.dgList.DefaultCellStyle.Font.SizeInPoints, Me.dgList.ColumnHeadersDefaultCellStyle.Font.SizeInPoints))
        ' The first line overwrites any old file, and the rest are appended.
        IO.File.WriteAllText(path, a(0) & vbCrLf, System.Text.Encoding.UTF8)
        For i As Integer = 1 To a.Count - 1
            IO.File.AppendAllText(path, a(i) & vbCrLf, System.Text.Encoding.UTF8)
        Next
    End Sub

    ''' <summary>
    ''' Unchecking empties leaveTable.
    ''' </summary>
    Private Sub chkLeaveBcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeaveBcode.CheckedChanged
        If chkLeaveBcode.Checked = False Then
            If leaveTable IsNot Nothing Then
                leaveTable.Clear()
            End If
        End If
    End Sub

    Private Sub btnSaveBarcodeTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBarcodeTotal.Click
        Dim _barCount As Integer = 0
        Dim _checkCount As Integer = 0
        Dim _barCode As String
        Dim _code As String
        For Each r As DataGridViewRow In dgList.Rows
            If r.Cells("colChk").Value = 1 Then
                _checkCount += 1
                If Not String.IsNullOrEmpty(r.Cells("bcode").Value) Then
                    _barCount += 1
                End If
            End If
        Next

        ' Both guards stop before the confirmation when nothing is checked or no row is current.
        If _checkCount = 0 Then
            MyMsg("먼저 그리드에서 등록할 자료를 선택하세요.", "")
            Return
        End If
        If (dgList.CurrentRow Is Nothing) Then
            MyMsg("먼저 그리드에서 등록할 자료를 선택하세요.", "")
            Return
        End If
        If MyYesNo("정말 바코드를 일괄등록 하시겠습니까?" & vbCrLf & vbCrLf & _
                   "선택한 자산 중 바코드가 없는 자산에 한해서 자동등록 됩니다.", "", False) <> Windows.Forms.DialogResult.Yes Then
            Return
        End If
        ' Option "0" gives length 6, "1" gives 8, "2" gives 10 and "3" gives 13. Any other value
        ' leaves iLen at 0.
        Dim len As String = GetOptionValue("AutoBcodeLen", "0")
        Dim iLen As Integer
        If (len = "0") Then
            iLen = 6
        ElseIf (len = "1") Then
            iLen = 8
        ElseIf (len = "2") Then
            iLen = 10
        ElseIf (len = "3") Then
            iLen = 13
        End If

        Dim bSaved As Boolean = True
        Dim _cnt As Integer = 0
        Dim sErrItem As String = ""
        For Each r As DataGridViewRow In Me.dgList.Rows
            ' Only checked rows with an empty bcode get a number. A new number is requested right
            ' before each UPDATE.
            If (r.Cells("colChk").Value = 1) AndAlso (String.IsNullOrEmpty(r.Cells("bcode").Value)) Then
                _barCode = gDB.GetNextCodeNum(TBL_NAME, "bcode", iLen, "")
                _code = r.Cells("code").Value
                bSaved = BcodeTotalSave(_code, _barCode)
                ' The first failed save ends the loop, and its asset name is reported. Rows after
                ' it are not processed.
                If bSaved = False Then
                    sErrItem = r.Cells("assetname").Value
                    Exit For
                Else
                    _cnt += 1
                End If
                ' Stops early once the saved count reaches the checked count. This happens only
                ' when every checked row lacked a barcode.
                If (_cnt = _checkCount) Then
                    Exit For
                End If
            End If
        Next

        If bSaved = True Then
            MyMsg(_cnt & "건 자산의 바코드를 등록하였습니다.", "")
            ' The grid is refreshed after success and after failure, so rows saved before a
            ' failure show their new barcodes.
            Refresh_Sheet_All(False)
        Else
            MyMsg("'" & sErrItem & "' 자산 바코드 등록시 오류가 발생하였습니다", "오류확인")
            Refresh_Sheet_All(False)
        End If
    End Sub

    ''' <summary>
    ''' Builds an UPDATE that doubles single quotes in both values, e.g. code O'1 becomes 'O''1'.
    ''' The save counts as done only when at least one row is affected, so an unknown code returns
    ''' False.
    ''' </summary>
    Private Function BcodeTotalSave(ByVal sCode As String, ByVal sBCode As String) As Boolean
        Dim bSaved As Boolean = False
        Dim cSql As String = ""

        cSql += "UPDATE assets"
        cSql += " SET"
        cSql += "  bcode = '" & Replace(sBCode, "'", "''") & "'"
        cSql += " WHERE code = '" & Replace(sCode, "'", "''") & "'"
        If (gDB.ExecuteNonQuery(cSql) <= 0) Then
            bSaved = False
        Else
            bSaved = True
        End If
        Return bSaved
    End Function

    ''' <summary>
    ''' Stores the auto-barcode box state as the option "chkAutoBarcode" on each user click.
    ''' </summary>
    Private Sub chkAutoBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoBarcode.Click
        Dim chk As CheckBox = DirectCast(sender, CheckBox)
        SetOptionValue("chkAutoBarcode", chk.Checked)
    End Sub
End Class
