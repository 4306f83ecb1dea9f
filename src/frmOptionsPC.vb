' Lets the user view and store the barcode label printer options kept as local settings: printer
' model, serial port, baud rate, label size, gap and margins, barcode layout, and the five fields
' printed on each label. On load, InitControls fills the lists first and LoadValues then selects
' the stored values in them. That order matters, because a combo can only be set by SelectedValue
' or FindStringExact once its items exist. OK runs SaveValues, which writes every control back
' under the same keys. Choosing a model sets a matching baud rate.
Imports mjLib
Imports mjForms.clsForms

Public Class frmOptionsPC

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each GetLocalSetting call gets a second string argument, such as "9600" for the baud rate.
    ''' String results go into numeric and check-state properties by implicit conversion, so a
    ''' stored "1" becomes CheckState.Checked and "0" becomes Unchecked.
    ''' </summary>
    Private Sub LoadValues()
        Dim idx As Integer

        Dim model1 As String = GetLocalSetting("BarCodePrint_Model", "")
        Me.cmbModels.SelectedValue = model1

        model1 = GetLocalSetting("BarCodePrint_Port", "")
        ' If the stored port is not among the ports found now, for example a saved COM5 that is
        ' absent, it is added. Items.Add returns the new index, so the stored value is still shown
        ' and selected rather than lost.
        idx = Me.cmbPort.FindStringExact(model1)
        If idx = -1 Then
            idx = Me.cmbPort.Items.Add(model1)
        End If
        Me.cmbPort.SelectedIndex = idx

        model1 = GetLocalSetting("BarCodePrint_BaudRate", "9600")
        idx = Me.cmbBaud.FindStringExact(model1)
        If idx = -1 Then
            idx = Me.cmbBaud.Items.Add(model1)
        End If
        Me.cmbBaud.SelectedIndex = idx

        Me.numLabelWidth.Value = GetLocalSetting("BarCodePrint_LabelWidth", "50")
        Me.numLabelHeight.Value = GetLocalSetting("BarCodePrint_LabelHeight", "30")
        Me.numLabelGap.Value = GetLocalSetting("BarCodePrint_LabelGap", "3")
        Me.chkReverse.CheckState = GetLocalSetting("BarCodePrint_Reverse", "0")

        Me.numMaginL.Value = GetLocalSetting("BarCodePrint_MG_L", "2")
        Me.numMaginT.Value = GetLocalSetting("BarCodePrint_MG_T", "2")
        Me.numMaginR.Value = GetLocalSetting("BarCodePrint_MG_R", "2")
        Me.numMaginB.Value = GetLocalSetting("BarCodePrint_MG_B", "0")

        model1 = GetLocalSetting("BarCodePrint_BarcodeType", "128")
        idx = Me.cmbBarcodeType.FindStringExact(model1)
        If idx = -1 Then
            idx = Me.cmbBarcodeType.Items.Add(model1)
        End If
        Me.cmbBarcodeType.SelectedIndex = idx
        Me.chkBarcodeHuman.CheckState = GetLocalSetting("BarCodePrint_BarcodeHuman", "1")
        Me.numBarcodeHeight.Value = GetLocalSetting("BarCodePrint_BarcodeHeight", "5")
        Me.cmbBarcodeWidth.SelectedIndex = CInt(Val(GetLocalSetting("BarCodePrint_BarcodeWidth", "2")) - 1)
        Me.numBarcodeLeft.Value = GetLocalSetting("BarCodePrint_BarcodeLeft", "1")

        Me.chkGridLine.CheckState = GetLocalSetting("BarCodePrint_GridLine", "1")
        Me.chkItem1.CheckState = GetLocalSetting("BarCodePrint_ItemChk1", "1")
        Me.chkItem2.CheckState = GetLocalSetting("BarCodePrint_ItemChk2", "1")
        Me.chkItem3.CheckState = GetLocalSetting("BarCodePrint_ItemChk3", "1")
        Me.chkItem4.CheckState = GetLocalSetting("BarCodePrint_ItemChk4", "1")
        Me.chkItem5.CheckState = GetLocalSetting("BarCodePrint_ItemChk5", "1")

        ' These selections only work because FillAssetFields has already bound each combo. The
        ' stored field key, such as "buydate", is matched against the Value member.
        Me.cmbItem1.SelectedValue = GetLocalSetting("BarCodePrint_ItemVal1", "itemname")
        Me.cmbItem2.SelectedValue = GetLocalSetting("BarCodePrint_ItemVal2", "assetname")
        Me.cmbItem3.SelectedValue = GetLocalSetting("BarCodePrint_ItemVal3", "modelname")
        Me.cmbItem4.SelectedValue = GetLocalSetting("BarCodePrint_ItemVal4", "buydate")
        Me.cmbItem5.SelectedValue = GetLocalSetting("BarCodePrint_ItemVal5", "buyamount")

    End Sub

    ''' <summary>
    ''' Every setting is written back under the key LoadValues reads it from. The function always
    ''' returns True, so btnOK_Click always closes the form after saving.
    ''' </summary>
    Private Function SaveValues() As Boolean
        SetLocalSetting("BarCodePrint_Model", Me.cmbModels.SelectedValue)
        ' Port, baud and barcode type are saved by Text, because their items are plain strings and
        ' LoadValues finds them again by exact text.
        SetLocalSetting("BarCodePrint_Port", Me.cmbPort.Text)
        SetLocalSetting("BarCodePrint_BaudRate", Me.cmbBaud.Text)

        SetLocalSetting("BarCodePrint_LabelWidth", Me.numLabelWidth.Value)
        SetLocalSetting("BarCodePrint_LabelHeight", Me.numLabelHeight.Value)
        SetLocalSetting("BarCodePrint_LabelGap", Me.numLabelGap.Value)
        SetLocalSetting("BarCodePrint_Reverse", Me.chkReverse.CheckState)

        SetLocalSetting("BarCodePrint_MG_L", Me.numMaginL.Value)
        SetLocalSetting("BarCodePrint_MG_T", Me.numMaginT.Value)
        SetLocalSetting("BarCodePrint_MG_R", Me.numMaginR.Value)
        SetLocalSetting("BarCodePrint_MG_B", Me.numMaginB.Value)

        SetLocalSetting("BarCodePrint_BarcodeType", Me.cmbBarcodeType.Text)
        SetLocalSetting("BarCodePrint_BarcodeHuman", Me.chkBarcodeHuman.CheckState)
        SetLocalSetting("BarCodePrint_BarcodeHeight", Me.numBarcodeHeight.Value)
        SetLocalSetting("BarCodePrint_BarcodeWidth", Me.cmbBarcodeWidth.SelectedIndex + 1)
        SetLocalSetting("BarCodePrint_BarcodeLeft", Me.numBarcodeLeft.Value)

        SetLocalSetting("BarCodePrint_GridLine", Me.chkGridLine.CheckState)
        SetLocalSetting("BarCodePrint_ItemChk1", Me.chkItem1.CheckState)
        SetLocalSetting("BarCodePrint_ItemChk2", Me.chkItem2.CheckState)
        SetLocalSetting("BarCodePrint_ItemChk3", Me.chkItem3.CheckState)
        SetLocalSetting("BarCodePrint_ItemChk4", Me.chkItem4.CheckState)
        SetLocalSetting("BarCodePrint_ItemChk5", Me.chkItem5.CheckState)

        SetLocalSetting("BarCodePrint_ItemVal1", Me.cmbItem1.SelectedValue)
        SetLocalSetting("BarCodePrint_ItemVal2", Me.cmbItem2.SelectedValue)
        SetLocalSetting("BarCodePrint_ItemVal3", Me.cmbItem3.SelectedValue)
        SetLocalSetting("BarCodePrint_ItemVal4", Me.cmbItem4.SelectedValue)
        SetLocalSetting("BarCodePrint_ItemVal5", Me.cmbItem5.SelectedValue)

        MyFloatMsg("자료가 저장되었습니다.")
        Return True
    End Function

    ''' <summary>
    ''' The lists must be filled before LoadValues runs. frmOptions_Load calls the two in that
    ''' order.
    ''' </summary>
    Private Sub InitControls()
        Dim arr1 As New ArrayList

        ' 프린터기종 
        arr1.Add(New ValueDesc("", "(미지정)"))
        arr1.Add(New ValueDesc("SLP-T400", "SLP-TX400"))
        arr1.Add(New ValueDesc("TTP-243", "TTP-243"))
        With Me.cmbModels
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = arr1
        End With

        ' 프린터기 포트
        Me.cmbPort.Items.Clear()
        ' The leading blank item lets the user pick no port. The rest are the serial port names
        ' present when the form loads.
        Me.cmbPort.Items.Add("")
        For Each sName As String In System.IO.Ports.SerialPort.GetPortNames
            Me.cmbPort.Items.Add(sName)
        Next

        ' 인쇄항목
        FillAssetFields(Me.cmbItem1)
        FillAssetFields(Me.cmbItem2)
        FillAssetFields(Me.cmbItem3)
        FillAssetFields(Me.cmbItem4)
        FillAssetFields(Me.cmbItem5)

    End Sub

    ''' <summary>
    ''' A new ArrayList is built for each combo. If the five combos shared one list as DataSource,
    ''' they would share one binding position, and picking a field in one would change all of them.
    ''' </summary>
    Private Sub FillAssetFields( _
        ByVal cmb1 As System.Windows.Forms.ComboBox _
        )
        Dim arr1 As New ArrayList
        Dim k As Integer

        arr1.Add(New ValueDesc("code", "자산코드"))
        arr1.Add(New ValueDesc("itemname", "품목명"))
        arr1.Add(New ValueDesc("assetname", "자산명"))
        arr1.Add(New ValueDesc("modelname", "모델명"))
        arr1.Add(New ValueDesc("serialno", "시리얼"))
        arr1.Add(New ValueDesc("spec", "규격"))
        arr1.Add(New ValueDesc("buydate", "취득일자"))
        arr1.Add(New ValueDesc("buyamount", "취득가액"))
        arr1.Add(New ValueDesc("deptname", "부서명"))
        arr1.Add(New ValueDesc("zonename", "위치명"))
        arr1.Add(New ValueDesc("offrname", "담당자"))
        arr1.Add(New ValueDesc("username", "사용자"))
        arr1.Add(New ValueDesc("compname", "구매처"))
        arr1.Add(New ValueDesc("usestat_name", "사용상태"))
        arr1.Add(New ValueDesc("bigo", "메모"))
        ' Adds ufield1 to ufield8 after the 15 fixed fields, giving 23 choices in all.
        For k = 1 To 8
            arr1.Add(New ValueDesc("ufield" & CStr(k), "추가항목" & CStr(k)))
        Next

        With cmb1
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = arr1
        End With

    End Sub


    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.frmMain.Icon

        ' Without the right, OK is disabled. Values are still loaded for viewing, and only Cancel
        ' closes the form.
        If GetAuthUser("mnuOptionsPC", True) = False Then Me.btnOK.Enabled = False

        InitControls()
        LoadValues()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If SaveValues() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, not when LoadValues sets
    ''' SelectedValue. So a stored baud rate is not overwritten on load. An entry with no Case, such
    ''' as the empty model, leaves the baud rate unchanged. If the rate text is not in the list,
    ''' FindStringExact gives -1 and the selection is cleared.
    ''' </summary>
    Private Sub cmbModels_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModels.SelectionChangeCommitted
        Dim str As Object = Me.cmbModels.SelectedValue
        Select Case str
            Case "SLP-T400"
                Me.cmbBaud.SelectedIndex = cmbBaud.FindStringExact("115200")
            Case "TTP-243"
                Me.cmbBaud.SelectedIndex = cmbBaud.FindStringExact("9600")
        End Select
    End Sub
End Class
