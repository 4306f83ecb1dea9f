' ExportToExcel stands in for Excel: it writes an .xlsx with ClosedXML in the temp folder and asks the system to open it.
Imports System.ComponentModel
Imports ClosedXML.Excel

Namespace Global.mjCtlDataGridView

    Public Class mjDataGridView
        Inherits DataGridView

        Public Enum enGridStyle
            [Default] = 0
            Normal
            Edit
            IS_READONLY
            IS_INPUT
            eDefColor
            MS07_Silver
        End Enum

        Private m_bSettingHooked As Boolean

        ''' <summary>Keeps column widths and order per form and grid in DBS\FormIni\&lt;Form&gt;.&lt;Grid&gt;.dgv.</summary>
        <DefaultValue(True)>
        Public Property SaveCustomSetting As Boolean = True

        Private Function SettingFile() As String
            Dim frm As Form = FindForm()
            If frm Is Nothing Then Return ""
            Return IO.Path.Combine(Application.StartupPath, "DBS", "FormIni", frm.Name & "." & Me.Name & ".dgv")
        End Function

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If m_bSettingHooked OrElse Not SaveCustomSetting OrElse DesignMode Then Return
            Dim frm As Form = FindForm()
            If frm Is Nothing Then Return
            m_bSettingHooked = True
            AddHandler frm.FormClosing, AddressOf SaveSetting
            Try
                Dim sFile As String = SettingFile()
                If Not IO.File.Exists(sFile) Then Return
                ' Lines are "column name,display index,width"; columns no longer present are skipped.
                Dim saved = IO.File.ReadAllLines(sFile).Select(Function(l) l.Split(","c)) _
                            .Where(Function(s) s.Length = 3 AndAlso Columns.Contains(s(0))).OrderBy(Function(s) CInt(s(1))).ToList()
                ' Mono renumbers all columns on each change and keeps the old one first on a tie, so
                ' there each column in turn is moved past the end instead.
                Dim bMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
                For i As Integer = 0 To saved.Count - 1
                    Columns(saved(i)(0)).DisplayIndex = If(bMono, Columns.Count + i, i)
                    Columns(saved(i)(0)).Width = CInt(saved(i)(2))
                Next
            Catch ex As Exception
                Console.Error.WriteLine("mjDataGridView: " & ex.Message)
            End Try
        End Sub

        Private Sub SaveSetting(ByVal sender As Object, ByVal e As FormClosingEventArgs)
            If Not SaveCustomSetting OrElse Columns.Count = 0 Then Return
            Try
                Dim sFile As String = SettingFile()
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sFile))
                IO.File.WriteAllLines(sFile, Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name & "," & c.DisplayIndex & "," & c.Width).ToArray())
            Catch ex As Exception
                Console.Error.WriteLine("mjDataGridView: " & ex.Message)
            End Try
        End Sub

        ' Mono commits a combo cell's shown text without mapping it back to the ValueMember, so combo columns get a cell that does.
        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            If TypeOf e.Column Is DataGridViewComboBoxColumn AndAlso Not TypeOf e.Column.CellTemplate Is ValueMemberComboCell Then e.Column.CellTemplate = New ValueMemberComboCell
            ' Mono commits a ticked or cleared check box as Boolean, ignoring the column's TrueValue/FalseValue.
            Dim chk As DataGridViewCheckBoxCell = TryCast(e.Column.CellTemplate, DataGridViewCheckBoxCell)
            If chk IsNot Nothing AndAlso Not TypeOf chk Is TrueFalseValueCheckCell Then e.Column.CellTemplate = New TrueFalseValueCheckCell With {.TrueValue = chk.TrueValue, .FalseValue = chk.FalseValue, .ThreeState = chk.ThreeState}
            MyBase.OnColumnAdded(e)
        End Sub

        ''' <summary>Stores TrueValue/FalseValue when set; Mono's own drawing and toggling read them back as True/False.</summary>
        Private Class TrueFalseValueCheckCell
            Inherits DataGridViewCheckBoxCell

            Private m_bAsBoolean As Boolean

            Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
                Dim value As Object = Nothing
                If TypeOf formattedValue Is Boolean Then value = If(CBool(formattedValue), TrueValue, FalseValue)
                Return If(value, MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
            End Function

            Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
                Dim value As Object = MyBase.GetValue(rowIndex)
                If m_bAsBoolean AndAlso value IsNot Nothing AndAlso TrueValue IsNot Nothing AndAlso Convert.ToString(value) = Convert.ToString(TrueValue) Then Return True
                If m_bAsBoolean AndAlso value IsNot Nothing AndAlso FalseValue IsNot Nothing AndAlso Convert.ToString(value) = Convert.ToString(FalseValue) Then Return False
                Return value
            End Function

            Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
                m_bAsBoolean = True
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                m_bAsBoolean = False
            End Sub

            ' Mono toggles the box without telling the grid, which therefore raises no CurrentCellDirtyStateChanged.
            Protected Overrides Sub OnContentClick(ByVal e As DataGridViewCellEventArgs)
                m_bAsBoolean = True
                MyBase.OnContentClick(e)
                m_bAsBoolean = False
                If Not Me.ReadOnly Then DataGridView.NotifyCurrentCellDirty(True)
            End Sub

            Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs, ByVal rowIndex As Integer)
                m_bAsBoolean = True
                MyBase.OnKeyUp(e, rowIndex)
                m_bAsBoolean = False
                If Not Me.ReadOnly AndAlso (e.KeyData And Keys.Space) = Keys.Space Then DataGridView.NotifyCurrentCellDirty(True)
            End Sub
        End Class

        ''' <summary>Mono keeps no dirty state: the current cell is dirty while its edited value is not yet committed.</summary>
        Public Shadows ReadOnly Property IsCurrentCellDirty As Boolean
            Get
                ' Shadows means code holding the grid as a plain DataGridView still reads the base
                ' property. DataGridViewTextBoxCell does not implement IDataGridViewEditingCell,
                ' so a text cell being typed in gives False here, where the stock grid reports
                ' True.
                Dim cell As IDataGridViewEditingCell = TryCast(CurrentCell, IDataGridViewEditingCell)
                Return cell IsNot Nothing AndAlso cell.EditingCellValueChanged
            End Get
        End Property

        ''' <summary>
        ''' DataGridView.NotifyCurrentCellDirty raises CurrentCellDirtyStateChanged only when the
        ''' dirty state changes; this raises it again on every call, so under .NET a handler can run
        ''' twice for one change.
        ''' </summary>
        Public Overrides Sub NotifyCurrentCellDirty(ByVal dirty As Boolean)
            MyBase.NotifyCurrentCellDirty(dirty)
            OnCurrentCellDirtyStateChanged(EventArgs.Empty)
        End Sub

        Private Class ValueMemberComboCell
            Inherits DataGridViewComboBoxCell

            ''' <summary>The toMember of the list item whose fromMember reads as key, or Nothing.</summary>
            Private Function MapItem(ByVal key As Object, ByVal fromMember As String, ByVal toMember As String) As Object
                If DataSource IsNot Nothing AndAlso ValueMember <> "" AndAlso DisplayMember <> "" Then
                    For Each item As Object In ListBindingHelper.GetList(DataSource)
                        Dim props As PropertyDescriptorCollection = TypeDescriptor.GetProperties(item)
                        If Convert.ToString(props(fromMember).GetValue(item)) = Convert.ToString(key) Then Return props(toMember).GetValue(item)
                    Next
                End If
                Return Nothing
            End Function

            Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
                Return If(MapItem(formattedValue, DisplayMember, ValueMember), MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
            End Function

            ' Mono shows the stored value itself; the cell shows the DisplayMember of its item.
            Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
                Return If(MapItem(value, ValueMember, DisplayMember), MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context))
            End Function
        End Class

        ''' <summary>
        ''' AllowUserToAddRows defaults to True on DataGridView and is cleared only here. A grid on
        ''' which neither SetElvevanStyle nor SetMijinStyle is called keeps its add-row.
        ''' </summary>
        Private Sub ApplyStyle(ByVal header As Color, ByVal alternate As Color, ByVal selection As Color, ByVal style As enGridStyle)
            Dim bInput As Boolean = (style = enGridStyle.Edit OrElse style = enGridStyle.IS_INPUT)
            ' No add-row: the program reads RowCount as the number of data rows (e.g. frmDataImport's checks).
            Me.AllowUserToAddRows = False
            If style = enGridStyle.MS07_Silver Then header = Color.Silver : alternate = Color.WhiteSmoke
            If style = enGridStyle.eDefColor Then header = SystemColors.Control : alternate = SystemColors.Window
            Me.BackgroundColor = SystemColors.Window
            Me.GridColor = Color.FromArgb(208, 215, 229)
            Me.EnableHeadersVisualStyles = False
            Me.ColumnHeadersDefaultCellStyle.BackColor = header
            Me.RowHeadersDefaultCellStyle.BackColor = header
            Me.AlternatingRowsDefaultCellStyle.BackColor = If(bInput, SystemColors.Window, alternate)
            ' An input grid keeps the typed text readable: a light cell highlight instead of a dark row bar.
            Me.DefaultCellStyle.SelectionBackColor = If(bInput, Color.LightYellow, selection)
            Me.DefaultCellStyle.SelectionForeColor = If(bInput, SystemColors.WindowText, Color.White)
        End Sub

        Public Sub SetElvevanStyle(Optional ByVal style As enGridStyle = enGridStyle.Default)
            ApplyStyle(Color.FromArgb(221, 232, 245), Color.FromArgb(242, 247, 252), Color.FromArgb(51, 122, 183), style)
        End Sub

        Public Sub SetMijinStyle(Optional ByVal style As enGridStyle = enGridStyle.Default)
            ApplyStyle(Color.FromArgb(234, 234, 220), Color.FromArgb(250, 250, 240), Color.FromArgb(96, 125, 80), style)
        End Sub

        ''' <summary>Writes the visible columns (HeaderText) and rows (formatted values) to a new workbook and opens it.</summary>
        Public Sub ExportToExcel()
            Dim cols = Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            ' The name carries the time only to the second, so two exports of one grid within the
            ' same second write to the same file.
            Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), If(FindForm() Is Nothing, "", FindForm().Name & "_") & Me.Name & "_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx")
            Using wb As New XLWorkbook
                Dim ws As IXLWorksheet = wb.Worksheets.Add("Sheet1")
                For c As Integer = 0 To cols.Count - 1
                    ws.Cell(1, c + 1).SetValue(cols(c).HeaderText).Style.Font.Bold = True
                Next
                Dim r As Integer = 2
                For Each row As DataGridViewRow In Rows
                    If row.IsNewRow OrElse Not row.Visible Then Continue For
                    For c As Integer = 0 To cols.Count - 1
                        Dim v As Object = row.Cells(cols(c).Index).FormattedValue
                        ws.Cell(r, c + 1).SetValue(If(v Is Nothing, "", v.ToString))
                    Next
                    r += 1
                Next
                ws.Columns().AdjustToContents()
                wb.SaveAs(sFile)
            End Using
            Try
                Process.Start(sFile)
            Catch ex As Exception
                Console.Error.WriteLine("mjDataGridView.ExportToExcel: saved " & sFile & " but could not open it: " & ex.Message)
            End Try
        End Sub

    End Class

End Namespace
