' Lets the user reorder the child rows of one codetree parent and save that order.
' Refresh_TreeView fills the list with the parent's rows in their current sortn order, and the
' list stays empty unless it is called, since Load does not fill it. The four move buttons change
' only the list. Save then writes each item's position back as sortn, and Close leaves the
' database unchanged and returns Cancel.
Imports System
Imports System.Data.OleDb

Imports mjLib.modFuncDB
Imports mjLib.modVariables
Imports mjLib.modFuncs
Imports mjLib.modDlgs

Imports mjForms.clsForms
Imports mjForms.clsProperty
Imports mjForms.modControls
Imports mjForms.modGrid


Public Class frmItemSort
    Private Sub frmItemSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each item's code is recovered from the end of its display text, and its sortn becomes its
    ''' 1-based position in the list. For example, the third item gets sortn = 3.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim str_sql As String
        Dim msgText As String
        Dim i As Integer
        Dim code As String

        For i = 0 To Me.ListBox1.Items.Count - 1
            code = Me.ListBox1.Items(i).ToString
            ' This relies on the layout from Refresh_TreeView, where the code follows 50 spaces,
            ' and it takes the code as the last ten characters.
            code = code.Substring(code.Length - 10)
            str_sql = "UPDATE codetree SET sortn = " + (i + 1).ToString + " " + _
                "WHERE code = '" + code.Replace("'", "''") + "'"
            gDB.ExecuteNonQuery(str_sql)
        Next

        msgText = "자료가 저장되었습니다."
        Call mjForms.clsForms.MyFloatMsg(msgText)

        ' OK tells the caller that the order was saved.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the rows whose pcode matches, in their stored sortn order, and selects the row whose
    ''' code equals selectedCode. Items are appended, so existing entries stay.
    ''' </summary>
    Public Sub Refresh_TreeView(ByVal pcode As String, ByVal selectedCode As String)
        Dim str_sol As String
        Dim code As String
        Dim cdname As String
        Dim rec_set As Common.DbDataReader = Nothing

        str_sol = "SELECT code, cdname"
        str_sol = str_sol + " FROM codetree"
        str_sol = str_sol + " WHERE pcode = '" + pcode.Replace("'", "''") + "'"
        str_sol = str_sol + " ORDER BY sortn"

        If gDB.ExecuteReader(str_sol, rec_set) Then
            Do Until rec_set.Read = False

                code = rec_set("code").ToString
                cdname = rec_set("cdname").ToString
                ' The name comes first for display, and the padding keeps the code out of view
                ' while btnSave_Click can still read it from the end.
                Me.ListBox1.Items.Add(cdname + Space(50) + code)
                If code = selectedCode Then
                    Me.ListBox1.SelectedIndex = Me.ListBox1.Items.Count - 1
                End If

            Loop
        End If
        rec_set.Close()

    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim i As Integer
        Dim value As Object

        i = Me.ListBox1.SelectedIndex
        ' Index -1, meaning no selection, and index 0, meaning already first, are both ignored.
        If i > 0 Then

            value = Me.ListBox1.SelectedItem
            ' The item is inserted before it is removed. With [A,B,C] and i=2, inserting at 1
            ' gives [A,C,B,C], and removing at 3 leaves [A,C,B].
            Me.ListBox1.Items.Insert(i - 1, value)
            Me.ListBox1.Items.RemoveAt(i + 1)
            Me.ListBox1.SelectedIndex = i - 1
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim i As Integer
        Dim value As Object

        i = Me.ListBox1.SelectedIndex
        If i >= 0 AndAlso i <> Me.ListBox1.Items.Count - 1 Then
            value = Me.ListBox1.SelectedItem
            ' Inserting at i+2 places the copy after the next item, and removing the original at i
            ' then shifts it to i+1. With [A,B,C] and i=1, this gives [A,B,C,B] and then [A,C,B].
            Me.ListBox1.Items.Insert(i + 2, value)
            Me.ListBox1.Items.RemoveAt(i)
            Me.ListBox1.SelectedIndex = i + 1
        End If
    End Sub

    Private Sub btnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTop.Click
        Dim i As Integer
        Dim value As Object

        i = Me.ListBox1.SelectedIndex
        If i > 0 Then
            value = Me.ListBox1.SelectedItem
            Me.ListBox1.Items.Insert(0, value)
            ' The insert at 0 shifts the original item from i to i+1.
            Me.ListBox1.Items.RemoveAt(i + 1)
            Me.ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottom.Click
        Dim i As Integer
        Dim value As Object

        i = Me.ListBox1.SelectedIndex
        If i >= 0 AndAlso i <> Me.ListBox1.Items.Count - 1 Then
            value = Me.ListBox1.SelectedItem
            ' Appending first means the original at i is still at index i when it is removed,
            ' because it lies before the new end.
            Me.ListBox1.Items.Insert(Me.ListBox1.Items.Count, value)
            Me.ListBox1.Items.RemoveAt(i)
            Me.ListBox1.SelectedIndex = Me.ListBox1.Items.Count - 1
        End If
    End Sub
End Class
