<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsPC
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.numMaginB = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.numMaginR = New System.Windows.Forms.NumericUpDown
        Me.numMaginL = New System.Windows.Forms.NumericUpDown
        Me.numMaginT = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbModels = New System.Windows.Forms.ComboBox
        Me.cmbBaud = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbItem5 = New System.Windows.Forms.ComboBox
        Me.chkItem5 = New System.Windows.Forms.CheckBox
        Me.cmbItem4 = New System.Windows.Forms.ComboBox
        Me.chkItem4 = New System.Windows.Forms.CheckBox
        Me.cmbItem3 = New System.Windows.Forms.ComboBox
        Me.chkItem3 = New System.Windows.Forms.CheckBox
        Me.cmbItem2 = New System.Windows.Forms.ComboBox
        Me.chkItem2 = New System.Windows.Forms.CheckBox
        Me.cmbItem1 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.chkItem1 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkGridLine = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkReverse = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.numLabelGap = New System.Windows.Forms.NumericUpDown
        Me.numLabelHeight = New System.Windows.Forms.NumericUpDown
        Me.numLabelWidth = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbBarcodeType = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbBarcodeWidth = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.numBarcodeLeft = New System.Windows.Forms.NumericUpDown
        Me.numBarcodeHeight = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkBarcodeHuman = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.numMaginB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaginR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaginL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaginT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numLabelGap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numBarcodeLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBarcodeHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(120, 24)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(505, 413)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(497, 381)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "바코드 라벨 인쇄"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.numMaginB)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.numMaginR)
        Me.GroupBox5.Controls.Add(Me.numMaginL)
        Me.GroupBox5.Controls.Add(Me.numMaginT)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(254, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(237, 115)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "여백"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(141, 87)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(27, 12)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "mm"
        '
        'numMaginB
        '
        Me.numMaginB.InterceptArrowKeys = False
        Me.numMaginB.Location = New System.Drawing.Point(97, 85)
        Me.numMaginB.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numMaginB.Name = "numMaginB"
        Me.numMaginB.Size = New System.Drawing.Size(40, 21)
        Me.numMaginB.TabIndex = 16
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Image = My.Resources.Resources.점_파랑
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(54, 87)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 12)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "    하:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(203, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 12)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "mm"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(55, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 12)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "mm"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(141, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 12)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "mm"
        '
        'numMaginR
        '
        Me.numMaginR.InterceptArrowKeys = False
        Me.numMaginR.Location = New System.Drawing.Point(159, 57)
        Me.numMaginR.Maximum = New Decimal(New Integer() {254, 0, 0, 65536})
        Me.numMaginR.Name = "numMaginR"
        Me.numMaginR.Size = New System.Drawing.Size(40, 21)
        Me.numMaginR.TabIndex = 11
        Me.numMaginR.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'numMaginL
        '
        Me.numMaginL.InterceptArrowKeys = False
        Me.numMaginL.Location = New System.Drawing.Point(11, 57)
        Me.numMaginL.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numMaginL.Name = "numMaginL"
        Me.numMaginL.Size = New System.Drawing.Size(40, 21)
        Me.numMaginL.TabIndex = 10
        Me.numMaginL.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'numMaginT
        '
        Me.numMaginT.InterceptArrowKeys = False
        Me.numMaginT.Location = New System.Drawing.Point(97, 15)
        Me.numMaginT.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numMaginT.Name = "numMaginT"
        Me.numMaginT.Size = New System.Drawing.Size(40, 21)
        Me.numMaginT.TabIndex = 9
        Me.numMaginT.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Image = My.Resources.Resources.점_파랑
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(157, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 12)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "    우:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Image = My.Resources.Resources.점_파랑
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(9, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 12)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "    좌:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Image = My.Resources.Resources.점_파랑
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(54, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "    상:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbModels)
        Me.GroupBox4.Controls.Add(Me.cmbBaud)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.cmbPort)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(242, 99)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "프린터기"
        '
        'cmbModels
        '
        Me.cmbModels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModels.FormattingEnabled = True
        Me.cmbModels.Location = New System.Drawing.Point(68, 16)
        Me.cmbModels.Name = "cmbModels"
        Me.cmbModels.Size = New System.Drawing.Size(165, 20)
        Me.cmbModels.TabIndex = 21
        '
        'cmbBaud
        '
        Me.cmbBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaud.FormattingEnabled = True
        Me.cmbBaud.Items.AddRange(New Object() {"9600", "19200", "115200", "230400"})
        Me.cmbBaud.Location = New System.Drawing.Point(68, 66)
        Me.cmbBaud.Name = "cmbBaud"
        Me.cmbBaud.Size = New System.Drawing.Size(72, 20)
        Me.cmbBaud.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Image = My.Resources.Resources.점_파랑
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(7, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "    속도:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPort
        '
        Me.cmbPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(68, 42)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(72, 20)
        Me.cmbPort.TabIndex = 18
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Image = My.Resources.Resources.점_파랑
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(7, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "    포트:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Image = My.Resources.Resources.점_파랑
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(7, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "    모델명:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbItem5)
        Me.GroupBox3.Controls.Add(Me.chkItem5)
        Me.GroupBox3.Controls.Add(Me.cmbItem4)
        Me.GroupBox3.Controls.Add(Me.chkItem4)
        Me.GroupBox3.Controls.Add(Me.cmbItem3)
        Me.GroupBox3.Controls.Add(Me.chkItem3)
        Me.GroupBox3.Controls.Add(Me.cmbItem2)
        Me.GroupBox3.Controls.Add(Me.chkItem2)
        Me.GroupBox3.Controls.Add(Me.cmbItem1)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.chkItem1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.chkGridLine)
        Me.GroupBox3.Location = New System.Drawing.Point(254, 127)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(237, 248)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "양식"
        '
        'cmbItem5
        '
        Me.cmbItem5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem5.FormattingEnabled = True
        Me.cmbItem5.Location = New System.Drawing.Point(83, 181)
        Me.cmbItem5.Name = "cmbItem5"
        Me.cmbItem5.Size = New System.Drawing.Size(140, 20)
        Me.cmbItem5.TabIndex = 31
        '
        'chkItem5
        '
        Me.chkItem5.AutoSize = True
        Me.chkItem5.Checked = True
        Me.chkItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem5.Location = New System.Drawing.Point(24, 183)
        Me.chkItem5.Name = "chkItem5"
        Me.chkItem5.Size = New System.Drawing.Size(58, 16)
        Me.chkItem5.TabIndex = 30
        Me.chkItem5.Text = "항목5:"
        Me.chkItem5.UseVisualStyleBackColor = True
        '
        'cmbItem4
        '
        Me.cmbItem4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem4.FormattingEnabled = True
        Me.cmbItem4.Location = New System.Drawing.Point(83, 155)
        Me.cmbItem4.Name = "cmbItem4"
        Me.cmbItem4.Size = New System.Drawing.Size(140, 20)
        Me.cmbItem4.TabIndex = 29
        '
        'chkItem4
        '
        Me.chkItem4.AutoSize = True
        Me.chkItem4.Checked = True
        Me.chkItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem4.Location = New System.Drawing.Point(24, 157)
        Me.chkItem4.Name = "chkItem4"
        Me.chkItem4.Size = New System.Drawing.Size(58, 16)
        Me.chkItem4.TabIndex = 28
        Me.chkItem4.Text = "항목4:"
        Me.chkItem4.UseVisualStyleBackColor = True
        '
        'cmbItem3
        '
        Me.cmbItem3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem3.FormattingEnabled = True
        Me.cmbItem3.Location = New System.Drawing.Point(83, 129)
        Me.cmbItem3.Name = "cmbItem3"
        Me.cmbItem3.Size = New System.Drawing.Size(140, 20)
        Me.cmbItem3.TabIndex = 27
        '
        'chkItem3
        '
        Me.chkItem3.AutoSize = True
        Me.chkItem3.Checked = True
        Me.chkItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem3.Location = New System.Drawing.Point(24, 131)
        Me.chkItem3.Name = "chkItem3"
        Me.chkItem3.Size = New System.Drawing.Size(58, 16)
        Me.chkItem3.TabIndex = 26
        Me.chkItem3.Text = "항목3:"
        Me.chkItem3.UseVisualStyleBackColor = True
        '
        'cmbItem2
        '
        Me.cmbItem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem2.FormattingEnabled = True
        Me.cmbItem2.Location = New System.Drawing.Point(83, 103)
        Me.cmbItem2.Name = "cmbItem2"
        Me.cmbItem2.Size = New System.Drawing.Size(140, 20)
        Me.cmbItem2.TabIndex = 25
        '
        'chkItem2
        '
        Me.chkItem2.AutoSize = True
        Me.chkItem2.Checked = True
        Me.chkItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem2.Location = New System.Drawing.Point(24, 105)
        Me.chkItem2.Name = "chkItem2"
        Me.chkItem2.Size = New System.Drawing.Size(58, 16)
        Me.chkItem2.TabIndex = 24
        Me.chkItem2.Text = "항목2:"
        Me.chkItem2.UseVisualStyleBackColor = True
        '
        'cmbItem1
        '
        Me.cmbItem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem1.FormattingEnabled = True
        Me.cmbItem1.Location = New System.Drawing.Point(83, 77)
        Me.cmbItem1.Name = "cmbItem1"
        Me.cmbItem1.Size = New System.Drawing.Size(140, 20)
        Me.cmbItem1.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Image = My.Resources.Resources.점_파랑
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(9, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 12)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "    인쇄항목"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkItem1
        '
        Me.chkItem1.AutoSize = True
        Me.chkItem1.Checked = True
        Me.chkItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem1.Location = New System.Drawing.Point(24, 79)
        Me.chkItem1.Name = "chkItem1"
        Me.chkItem1.Size = New System.Drawing.Size(58, 16)
        Me.chkItem1.TabIndex = 21
        Me.chkItem1.Text = "항목1:"
        Me.chkItem1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Image = My.Resources.Resources.점_파랑
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(9, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "  "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGridLine
        '
        Me.chkGridLine.AutoSize = True
        Me.chkGridLine.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGridLine.Checked = True
        Me.chkGridLine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGridLine.Location = New System.Drawing.Point(24, 20)
        Me.chkGridLine.Name = "chkGridLine"
        Me.chkGridLine.Size = New System.Drawing.Size(80, 16)
        Me.chkGridLine.TabIndex = 19
        Me.chkGridLine.Text = "표 그리기:"
        Me.chkGridLine.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkReverse)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.numLabelGap)
        Me.GroupBox2.Controls.Add(Me.numLabelHeight)
        Me.GroupBox2.Controls.Add(Me.numLabelWidth)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 97)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "라벨"
        '
        'chkReverse
        '
        Me.chkReverse.AutoSize = True
        Me.chkReverse.Location = New System.Drawing.Point(9, 76)
        Me.chkReverse.Name = "chkReverse"
        Me.chkReverse.Size = New System.Drawing.Size(88, 16)
        Me.chkReverse.TabIndex = 19
        Me.chkReverse.Text = "역방향 인쇄"
        Me.chkReverse.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(128, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(208, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "*"
        '
        'numLabelGap
        '
        Me.numLabelGap.InterceptArrowKeys = False
        Me.numLabelGap.Location = New System.Drawing.Point(85, 48)
        Me.numLabelGap.Maximum = New Decimal(New Integer() {254, 0, 0, 65536})
        Me.numLabelGap.Name = "numLabelGap"
        Me.numLabelGap.Size = New System.Drawing.Size(41, 21)
        Me.numLabelGap.TabIndex = 11
        Me.numLabelGap.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'numLabelHeight
        '
        Me.numLabelHeight.DecimalPlaces = 2
        Me.numLabelHeight.InterceptArrowKeys = False
        Me.numLabelHeight.Location = New System.Drawing.Point(146, 20)
        Me.numLabelHeight.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numLabelHeight.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLabelHeight.Name = "numLabelHeight"
        Me.numLabelHeight.Size = New System.Drawing.Size(59, 21)
        Me.numLabelHeight.TabIndex = 10
        Me.numLabelHeight.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'numLabelWidth
        '
        Me.numLabelWidth.InterceptArrowKeys = False
        Me.numLabelWidth.Location = New System.Drawing.Point(85, 20)
        Me.numLabelWidth.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numLabelWidth.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLabelWidth.Name = "numLabelWidth"
        Me.numLabelWidth.Size = New System.Drawing.Size(41, 21)
        Me.numLabelWidth.TabIndex = 9
        Me.numLabelWidth.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Image = My.Resources.Resources.점_파랑
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(7, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "    라벨간격:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "    가로,세로:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbBarcodeType)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbBarcodeWidth)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.numBarcodeLeft)
        Me.GroupBox1.Controls.Add(Me.numBarcodeHeight)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.chkBarcodeHuman)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 215)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 160)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "바코드"
        '
        'cmbBarcodeType
        '
        Me.cmbBarcodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBarcodeType.FormattingEnabled = True
        Me.cmbBarcodeType.Items.AddRange(New Object() {"128", "EAN128", "25", "25C", "39", "39C", "93", "EAN13", "EAN8", "EAN8+2", "EAN8+5", "CODA", "POST", "UPCA", "UPCA+2", "UPCA+5", "UPCE", "UPCE+2", "UPCE+5"})
        Me.cmbBarcodeType.Location = New System.Drawing.Point(101, 20)
        Me.cmbBarcodeType.Name = "cmbBarcodeType"
        Me.cmbBarcodeType.Size = New System.Drawing.Size(86, 20)
        Me.cmbBarcodeType.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Image = My.Resources.Resources.점_파랑
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(6, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 12)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "  "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbBarcodeWidth
        '
        Me.cmbBarcodeWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBarcodeWidth.FormattingEnabled = True
        Me.cmbBarcodeWidth.Items.AddRange(New Object() {"좁게", "보통", "넓게"})
        Me.cmbBarcodeWidth.Location = New System.Drawing.Point(101, 97)
        Me.cmbBarcodeWidth.Name = "cmbBarcodeWidth"
        Me.cmbBarcodeWidth.Size = New System.Drawing.Size(86, 20)
        Me.cmbBarcodeWidth.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(174, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "mm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(158, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "mm"
        '
        'numBarcodeLeft
        '
        Me.numBarcodeLeft.InterceptArrowKeys = False
        Me.numBarcodeLeft.Location = New System.Drawing.Point(126, 124)
        Me.numBarcodeLeft.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numBarcodeLeft.Name = "numBarcodeLeft"
        Me.numBarcodeLeft.Size = New System.Drawing.Size(42, 21)
        Me.numBarcodeLeft.TabIndex = 13
        Me.numBarcodeLeft.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBarcodeHeight
        '
        Me.numBarcodeHeight.InterceptArrowKeys = False
        Me.numBarcodeHeight.Location = New System.Drawing.Point(101, 70)
        Me.numBarcodeHeight.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numBarcodeHeight.Name = "numBarcodeHeight"
        Me.numBarcodeHeight.Size = New System.Drawing.Size(51, 21)
        Me.numBarcodeHeight.TabIndex = 12
        Me.numBarcodeHeight.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(6, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "    바코드 왼쪽 여백:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(6, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "    바코드 폭:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Image = My.Resources.Resources.점_파랑
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "    바코드 높이:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBarcodeHuman
        '
        Me.chkBarcodeHuman.AutoSize = True
        Me.chkBarcodeHuman.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBarcodeHuman.Checked = True
        Me.chkBarcodeHuman.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBarcodeHuman.Location = New System.Drawing.Point(21, 47)
        Me.chkBarcodeHuman.Name = "chkBarcodeHuman"
        Me.chkBarcodeHuman.Size = New System.Drawing.Size(120, 16)
        Me.chkBarcodeHuman.TabIndex = 7
        Me.chkBarcodeHuman.Text = "바코드 숫자 출력:"
        Me.chkBarcodeHuman.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(6, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "    바코드 종류:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.닫기
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(436, 436)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Size = New System.Drawing.Size(77, 30)
        Me.btnCancel.TabIndex = 64
        Me.btnCancel.Text = "취소(&C)"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Image = My.Resources.Resources.저장
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(353, 436)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(2)
        Me.btnOK.Size = New System.Drawing.Size(77, 30)
        Me.btnOK.TabIndex = 65
        Me.btnOK.Text = "확인(&O)"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmOptionsPC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(529, 478)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptionsPC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "환경설정(개별) - 내컴퓨터에만 적용됩니다.(PC에 저장)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.numMaginB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaginR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaginL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaginT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numLabelGap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numBarcodeLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBarcodeHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbItem5 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItem5 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbItem4 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItem4 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbItem3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItem3 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbItem2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItem2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbItem1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkItem1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkGridLine As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numLabelGap As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLabelHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLabelWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBarcodeType As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbBarcodeWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numBarcodeLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents numBarcodeHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkBarcodeHuman As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents numMaginB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numMaginR As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaginL As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaginT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkReverse As System.Windows.Forms.CheckBox
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbModels As System.Windows.Forms.ComboBox
End Class
