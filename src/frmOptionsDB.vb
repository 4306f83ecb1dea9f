''' <summary>
''' A settings form that copies stored options into its controls, lets the user edit them, and
''' writes them back. On load, LoadValues reads the company name, month and barcode-length values
''' through modMain_SQL, and copies three rename terms and eight add-field entries from the global
''' arrays g_RenFids and g_AddFids. On OK, the three rename boxes must not be blank; SaveValues then
''' writes every value and rereads the field definitions. Controls are found by name plus a 1-based
''' number, so designer names must match those strings exactly.
''' </summary>
Public Class frmOptionsDB
	
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

    Private Sub LoadValues()

		' A missing option loads as an empty company name.
		Me.txtCompanyName.Text = modMain_SQL.GetOptionValue("our_comp_name", "")

		Dim i As Integer
        For i = 1 To 3
            ' The box names start at 1 and the array starts at 0, so txtRename1 shows
            ' g_RenFids(0).
            Me.grpRenItems.Controls.Item("txtRename" & i.ToString).Text = g_RenFids(i - 1).itemName
        Next

		Dim idx As Integer
		For idx = 1 To 8
			' Each of the eight rows has three controls: the shown checkbox, the name box and the
			' card checkbox.
			CType(Me.grpAddItems.Controls.Item("chkItem" & idx.ToString), CheckBox).Checked = g_AddFids(idx - 1).isShown
			Me.grpAddItems.Controls.Item("txtAddItem" & idx.ToString).Text = g_AddFids(idx - 1).itemName
			CType(Me.grpAddItems.Controls.Item("chkItemCard" & idx.ToString), CheckBox).Checked = g_AddFids(idx - 1).isCard
		Next

        ' The stored month is 1 to 12 and the list index is 0 to 11, so a stored "3" selects index
        ' 2.
        Me.cmbMonth.SelectedIndex = CInt(CDbl(modMain_SQL.GetOptionValue("AcntStartMon", "1")) - 1)
        ' The stored value is the list position itself, not the displayed length.
        Me.cmbBcodeLen.SelectedIndex = CInt(modMain_SQL.GetOptionValue("AutoBcodeLen", "0"))
    End Sub

    Private Function SaveValues() As Boolean

		' No path in this function sets False, so btnOK closes the form after every save.
		SaveValues = True        '초기값

		modMain_SQL.SetOptionValue("our_comp_name", Me.txtCompanyName.Text)

		'UI상의 회사이름을 변경한다.
		If Not g_bDemoUse Then
			' In demo mode the main form's label keeps its text and only the option is saved.
			frmMain.lblDemoVer.Text = Me.txtCompanyName.Text
		End If

        '자산정보 용어 변경 설정값을 저장한다.
        Dim idx As Integer
        Dim itemName As String
		For idx = 1 To 3
			itemName = grpRenItems.Controls.Item("txtRename" & idx.ToString).Text
			modMain_SQL.SetOptionValue("assets_renfid" & idx.ToString, itemName)
		Next

		'자산정보 추가항목 설정값을 저장한다.
        Dim isShown As Integer
        Dim fldName As String
        Dim isCard As Integer
        For idx = 1 To 8
			' CheckState becomes an integer, so a checked row named Color with card unchecked is
			' saved as "1;Color;0".
			isShown = CType(grpAddItems.Controls.Item("chkItem" & idx.ToString), CheckBox).CheckState
			fldName = grpAddItems.Controls.Item("txtAddItem" & idx.ToString).Text
			isCard = CType(grpAddItems.Controls.Item("chkItemCard" & idx.ToString), CheckBox).CheckState
			modMain_SQL.SetOptionValue("assets_ufield" & idx.ToString, isShown & ";" & fldName & ";" & isCard)
		Next

        '회계시작월을 설정한다.
        modMain_SQL.SetOptionValue("AcntStartMon", CStr(Me.cmbMonth.SelectedIndex + 1))
        modMain_SQL.SetOptionValue("AutoBcodeLen", CStr(Me.cmbBcodeLen.SelectedIndex))
		'자산정보 용어 및 추가항목을 다시 읽는다.
		modMain_SQL.LoadUserRenFields()
		modMain_SQL.LoadUserAddFields()

		mjForms.clsForms.MyFloatMsg("자료가 저장되었습니다.")

	End Function

    Private Sub InitControls()

    End Sub


    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.Icon = frmMain.Icon

		'모든 컨트롤의 값을 초기화한다.
		If GetAuthUser("mnuOptionsDB", True) = False Then
			Me.btnOK.Enabled = False
		End If

        InitControls()

		'컨트롤에 값을 설정한다!!!
		LoadValues()

	End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		Dim i As Integer
        For i = 1 To 3
            ' Trim rejects names of only spaces, and the check returns before anything is saved.
            ' Add-field names are not checked.
            If Me.grpRenItems.Controls.Item("txtRename" & i.ToString).Text.Trim = "" Then
                MyMsg("자산정보 용어는 빈칸으로 변경할 수 없습니다.", "")
                Exit Sub
            End If
        Next

        If SaveValues() Then
            Me.Close()
        End If
    End Sub

    Private Sub chkItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem1.CheckedChanged
        ' Unchecking a row disables its name and card boxes, but their values are still saved.
        Me.txtAddItem1.Enabled = Me.chkItem1.Checked
        Me.chkItemCard1.Enabled = Me.chkItem1.Checked
    End Sub

    Private Sub chkItem2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem2.CheckedChanged
        Me.txtAddItem2.Enabled = Me.chkItem2.Checked
        Me.chkItemCard2.Enabled = Me.chkItem2.Checked
    End Sub

    Private Sub chkItem3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem3.CheckedChanged
        Me.txtAddItem3.Enabled = Me.chkItem3.Checked
        Me.chkItemCard3.Enabled = Me.chkItem3.Checked
    End Sub

    Private Sub chkItem4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem4.CheckedChanged
        Me.txtAddItem4.Enabled = Me.chkItem4.Checked
        Me.chkItemCard4.Enabled = Me.chkItem4.Checked
    End Sub

    Private Sub chkItem5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem5.CheckedChanged
        Me.txtAddItem5.Enabled = Me.chkItem5.Checked
        Me.chkItemCard5.Enabled = Me.chkItem5.Checked
    End Sub

    Private Sub chkItem6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem6.CheckedChanged
        Me.txtAddItem6.Enabled = Me.chkItem6.Checked
        Me.chkItemCard6.Enabled = Me.chkItem6.Checked
    End Sub

    Private Sub chkItem7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem7.CheckedChanged
        Me.txtAddItem7.Enabled = Me.chkItem7.Checked
        Me.chkItemCard7.Enabled = Me.chkItem7.Checked
    End Sub

    Private Sub chkItem8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItem8.CheckedChanged
        Me.txtAddItem8.Enabled = Me.chkItem8.Checked
        Me.chkItemCard8.Enabled = Me.chkItem8.Checked
    End Sub

End Class
