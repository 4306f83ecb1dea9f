' Provides a checklist of searchable fields, each with a match operator, and turns the checked
' fields into one combined filter condition. The owner adds rows with AddRow, then calls
' ReadSetting to restore saved choices, and later reads SelCount and GetSQL when a search runs.
' Cell edits made after the form is created are written to an XML file named after the parent,
' under the row's findkey plus the column name, so the choices carry over between runs.
Imports mjDBLibBase.mjDBFunc

Public Class frmFindFields
    Private m_sParentName As String
    ''' <summary>
    ''' Settings store opened in the constructor, holding entries named key_findsel and key_findop.
    ''' </summary>
    Private m_Cfg As mjXmlConfig.XmlConfig

    ''' <summary>
    ''' Returns 0 when no row is checked or the grid has no rows.
    ''' </summary>
    Public Function SelCount() As Integer
        Dim i As Integer
        Dim iCount As Integer = 0

        For i = 0 To dgList.RowCount - 1
            If dgList("findsel", i).Value = True Then iCount += 1
        Next
        SelCount = iCount
    End Function

    ''' <summary>
    ''' Each checked row adds one GetFilterSQL term built from its key, the search word and its
    ''' operator code, and terms are joined by OR; with rows A and B checked the result is termA OR
    ''' termB, and with none checked it is an empty string.
    ''' </summary>
    Public Function GetSQL(ByVal sFindWd As String) As String
        Dim sRet As String = ""
        Dim i As Integer

        For i = 0 To dgList.RowCount - 1
            If dgList("findsel", i).Value = True Then
                If sRet <> "" Then sRet &= " OR "
                sRet &= GetFilterSQL(dgList("findkey", i).Value, sFindWd, dgList("findop", i).Value)
            End If
        Next
        GetSQL = sRet
    End Function

    Public Sub ReadSetting()
        Dim i As Integer
        Dim sOP As String
        Dim sKey As String
        Try
            For i = 0 To dgList.RowCount - 1
                sKey = dgList("findkey", i).Value
                ' Only a stored "True" checks the box, and any other value leaves the row as it
                ' is, so ReadSetting never unchecks a row.
                If m_Cfg.GetData(sKey & "_findsel", "") = "True" Then dgList("findsel", i).Value = True
                sOP = m_Cfg.GetData(sKey & "_findop", "")
                ' An empty stored operator keeps the operator that AddRow set.
                If sOP <> "" Then dgList("findop", i).Value = sOP
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Name & ".ReadSetting Error!")
        End Try
    End Sub

    Public Sub AddRow(ByVal sText As String, sKey As String, ByVal sOP As String, ByVal bSelected As Boolean)
        Dim iRow As Integer = dgList.Rows.Add
        If bSelected Then
            ' The default check applies only when nothing has been saved for this key, so a stored
            ' choice takes precedence.
            If m_Cfg.GetData(sKey & "_findsel", "") = "" Then
                dgList("findsel", iRow).Value = True
            End If
        End If
        dgList("findtext", iRow).Value = sText
        dgList("findop", iRow).Value = sOP
        dgList("findkey", iRow).Value = sKey
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hiding rather than closing keeps the instance and its grid for the next search.
        Me.Hide()
    End Sub

    Public Sub New(ByVal sParentName As String)
        InitializeComponent()
        m_sParentName = sParentName
        Dim sCfg As String
        ' The settings folder sits under the startup path and is created on first use, so the
        ' XmlConfig file path points into an existing folder.
        sCfg = Application.StartupPath & "\DBS\FormIni"
        If System.IO.Directory.Exists(sCfg) = False Then
            System.IO.Directory.CreateDirectory(sCfg)
        End If
        Dim sCfgFile As String = sParentName & "_FindFields.xml"
        m_Cfg = New mjXmlConfig.XmlConfig(sCfg & "\" & sCfgFile)


        dgList.SetElvevanStyle(mjCtlDataGridView.mjDataGridView.enGridStyle.Normal)

        Dim lstVD As New ArrayList
        lstVD.Add(New mjLib.ValueDesc("*s*", "검색어를 포함(*s*)"))
        lstVD.Add(New mjLib.ValueDesc("s*", "검색어로 시작(s*)"))
        lstVD.Add(New mjLib.ValueDesc("*s", "검색어로 끝남(*s)"))
        lstVD.Add(New mjLib.ValueDesc("=", "검색어와 일치(=)"))

        findop.DisplayMember = "Description"
        findop.ValueMember = "Value"
        ' The combo column stores the Value code, for example *s*, in the cell while showing the
        ' Description, and GetSQL passes that code on.
        findop.DataSource = lstVD

    End Sub

    Private Sub dgList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgList.CellValueChanged
        ' Changes made while rows are filled before the form exists are not saved back to the
        ' settings file.
        If Me.Created Then
            If e.RowIndex >= 0 Then
                If e.ColumnIndex >= 0 Then
                    Dim sKey As String = dgList("findkey", e.RowIndex).Value
                    m_Cfg.SetData(sKey & "_" & dgList.Columns(e.ColumnIndex).Name, dgList(e.ColumnIndex, e.RowIndex).Value)
                End If
            End If
        End If
    End Sub
End Class
