<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetsBatchEdit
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnBatchSave = New System.Windows.Forms.Button
        Me.txtName = New mjCtlTextBox.mjTextBox
        Me.txtModel = New mjCtlTextBox.mjTextBox
        Me.txtSpec = New mjCtlTextBox.mjTextBox
        Me.txtBuyAmount = New mjCtlNumericBox.mjNumericBox
        Me.txtBigo = New mjCtlTextBox.mjTextBox
        Me.dtpBuyDate = New System.Windows.Forms.DateTimePicker
        Me.btnImageReg = New System.Windows.Forms.Button
        Me.btnImageDel = New System.Windows.Forms.Button
        Me.txtAddItem1 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem2 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem3 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem4 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem5 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem6 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem7 = New mjCtlTextBox.mjTextBox
        Me.txtAddItem8 = New mjCtlTextBox.mjTextBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.pnlContents = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pic2 = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.pic3 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.pic4 = New System.Windows.Forms.PictureBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.pic5 = New System.Windows.Forms.PictureBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.pic6 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCheckedAssetCnt = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.fbCust = New ucFindBox
        Me.fbUser = New ucFindBox
        Me.fbOffr = New ucFindBox
        Me.fbZone = New ucFindBox
        Me.fbDept = New ucFindBox
        Me.fbItem = New ucFindBox
        Me.txtSerialno = New mjCtlTextBox.mjTextBox
        Me.Panel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnBatchSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 491)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 38)
        Me.Panel1.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.CausesValidation = False
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(692, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnBatchSave
        '
        Me.btnBatchSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnBatchSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnBatchSave.Image = My.Resources.Resources.저장
        Me.btnBatchSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBatchSave.Location = New System.Drawing.Point(590, 3)
        Me.btnBatchSave.Name = "btnBatchSave"
        Me.btnBatchSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnBatchSave.Size = New System.Drawing.Size(100, 30)
        Me.btnBatchSave.TabIndex = 3
        Me.btnBatchSave.Text = "일괄저장(&S)"
        Me.btnBatchSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBatchSave.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtName.Enabled = False
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(100, 111)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(244, 21)
        Me.txtName.TabIndex = 5
        '
        'txtModel
        '
        Me.txtModel.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtModel.Enabled = False
        Me.txtModel.Location = New System.Drawing.Point(100, 138)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(244, 21)
        Me.txtModel.TabIndex = 7
        '
        'txtSpec
        '
        Me.txtSpec.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtSpec.Enabled = False
        Me.txtSpec.Location = New System.Drawing.Point(100, 165)
        Me.txtSpec.Name = "txtSpec"
        Me.txtSpec.Size = New System.Drawing.Size(244, 21)
        Me.txtSpec.TabIndex = 11
        '
        'txtBuyAmount
        '
        Me.txtBuyAmount.Enabled = False
        Me.txtBuyAmount.Location = New System.Drawing.Point(100, 219)
        Me.txtBuyAmount.Name = "txtBuyAmount"
        Me.txtBuyAmount.Size = New System.Drawing.Size(161, 21)
        Me.txtBuyAmount.TabIndex = 15
        Me.txtBuyAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBigo
        '
        Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtBigo.Enabled = False
        Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBigo.Location = New System.Drawing.Point(100, 330)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(612, 21)
        Me.txtBigo.TabIndex = 33
        '
        'dtpBuyDate
        '
        Me.dtpBuyDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate.Enabled = False
        Me.dtpBuyDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate.Location = New System.Drawing.Point(100, 192)
        Me.dtpBuyDate.Name = "dtpBuyDate"
        Me.dtpBuyDate.Size = New System.Drawing.Size(100, 21)
        Me.dtpBuyDate.TabIndex = 13
        '
        'btnImageReg
        '
        Me.btnImageReg.ForeColor = System.Drawing.Color.Blue
        Me.btnImageReg.Location = New System.Drawing.Point(666, 32)
        Me.btnImageReg.Name = "btnImageReg"
        Me.btnImageReg.Size = New System.Drawing.Size(77, 30)
        Me.btnImageReg.TabIndex = 35
        Me.btnImageReg.TabStop = False
        Me.btnImageReg.Text = "이미지 등록"
        Me.btnImageReg.UseVisualStyleBackColor = True
        '
        'btnImageDel
        '
        Me.btnImageDel.BackColor = System.Drawing.Color.White
        Me.btnImageDel.ForeColor = System.Drawing.Color.Red
        Me.btnImageDel.Location = New System.Drawing.Point(666, 74)
        Me.btnImageDel.Name = "btnImageDel"
        Me.btnImageDel.Size = New System.Drawing.Size(77, 30)
        Me.btnImageDel.TabIndex = 36
        Me.btnImageDel.TabStop = False
        Me.btnImageDel.Text = "이미지 삭제"
        Me.btnImageDel.UseVisualStyleBackColor = True
        '
        'txtAddItem1
        '
        Me.txtAddItem1.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem1.Enabled = False
        Me.txtAddItem1.Location = New System.Drawing.Point(100, 357)
        Me.txtAddItem1.Name = "txtAddItem1"
        Me.txtAddItem1.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem1.TabIndex = 38
        '
        'txtAddItem2
        '
        Me.txtAddItem2.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem2.Enabled = False
        Me.txtAddItem2.Location = New System.Drawing.Point(468, 357)
        Me.txtAddItem2.Name = "txtAddItem2"
        Me.txtAddItem2.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem2.TabIndex = 40
        '
        'txtAddItem3
        '
        Me.txtAddItem3.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem3.Enabled = False
        Me.txtAddItem3.Location = New System.Drawing.Point(100, 384)
        Me.txtAddItem3.Name = "txtAddItem3"
        Me.txtAddItem3.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem3.TabIndex = 42
        '
        'txtAddItem4
        '
        Me.txtAddItem4.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem4.Enabled = False
        Me.txtAddItem4.Location = New System.Drawing.Point(468, 384)
        Me.txtAddItem4.Name = "txtAddItem4"
        Me.txtAddItem4.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem4.TabIndex = 44
        '
        'txtAddItem5
        '
        Me.txtAddItem5.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem5.Enabled = False
        Me.txtAddItem5.Location = New System.Drawing.Point(100, 411)
        Me.txtAddItem5.Name = "txtAddItem5"
        Me.txtAddItem5.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem5.TabIndex = 46
        '
        'txtAddItem6
        '
        Me.txtAddItem6.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem6.Enabled = False
        Me.txtAddItem6.Location = New System.Drawing.Point(468, 411)
        Me.txtAddItem6.Name = "txtAddItem6"
        Me.txtAddItem6.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem6.TabIndex = 48
        '
        'txtAddItem7
        '
        Me.txtAddItem7.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem7.Enabled = False
        Me.txtAddItem7.Location = New System.Drawing.Point(100, 438)
        Me.txtAddItem7.Name = "txtAddItem7"
        Me.txtAddItem7.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem7.TabIndex = 50
        '
        'txtAddItem8
        '
        Me.txtAddItem8.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.All
        Me.txtAddItem8.Enabled = False
        Me.txtAddItem8.Location = New System.Drawing.Point(468, 438)
        Me.txtAddItem8.Name = "txtAddItem8"
        Me.txtAddItem8.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem8.TabIndex = 52
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(18, 195)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(76, 16)
        Me.CheckBox7.TabIndex = 55
        Me.CheckBox7.Text = "취득일자:"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(18, 86)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox2.TabIndex = 55
        Me.CheckBox2.Text = "품목:"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(18, 222)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(76, 16)
        Me.CheckBox8.TabIndex = 55
        Me.CheckBox8.Text = "취득가액:"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(18, 332)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox16.TabIndex = 55
        Me.CheckBox16.Text = "비고:"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(18, 141)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox4.TabIndex = 55
        Me.CheckBox4.Text = "모델명:"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox10.Location = New System.Drawing.Point(18, 277)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox10.TabIndex = 55
        Me.CheckBox10.Text = "위치:"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(18, 387)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox19.TabIndex = 55
        Me.CheckBox19.Text = "추가항목3:"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(18, 304)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox12.TabIndex = 55
        Me.CheckBox12.Text = "사용자:"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(18, 414)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox21.TabIndex = 55
        Me.CheckBox21.Text = "추가항목5:"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(18, 114)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox3.TabIndex = 55
        Me.CheckBox3.Text = "자산명:"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox9.Location = New System.Drawing.Point(18, 249)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox9.TabIndex = 55
        Me.CheckBox9.Text = "부서:"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(18, 359)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox17.TabIndex = 55
        Me.CheckBox17.Text = "추가항목1:"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(18, 168)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox6.TabIndex = 55
        Me.CheckBox6.Text = "규격:"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(18, 441)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox23.TabIndex = 55
        Me.CheckBox23.Text = "추가항목7:"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContents.Controls.Add(Me.txtSerialno)
        Me.pnlContents.Controls.Add(Me.CheckBox1)
        Me.pnlContents.Controls.Add(Me.tab1)
        Me.pnlContents.Controls.Add(Me.Label2)
        Me.pnlContents.Controls.Add(Me.Label3)
        Me.pnlContents.Controls.Add(Me.lblCheckedAssetCnt)
        Me.pnlContents.Controls.Add(Me.Label1)
        Me.pnlContents.Controls.Add(Me.CheckBox24)
        Me.pnlContents.Controls.Add(Me.CheckBox22)
        Me.pnlContents.Controls.Add(Me.CheckBox23)
        Me.pnlContents.Controls.Add(Me.CheckBox6)
        Me.pnlContents.Controls.Add(Me.CheckBox17)
        Me.pnlContents.Controls.Add(Me.CheckBox9)
        Me.pnlContents.Controls.Add(Me.CheckBox3)
        Me.pnlContents.Controls.Add(Me.CheckBox20)
        Me.pnlContents.Controls.Add(Me.CheckBox21)
        Me.pnlContents.Controls.Add(Me.CheckBox12)
        Me.pnlContents.Controls.Add(Me.CheckBox13)
        Me.pnlContents.Controls.Add(Me.CheckBox11)
        Me.pnlContents.Controls.Add(Me.CheckBox18)
        Me.pnlContents.Controls.Add(Me.CheckBox19)
        Me.pnlContents.Controls.Add(Me.CheckBox10)
        Me.pnlContents.Controls.Add(Me.CheckBox4)
        Me.pnlContents.Controls.Add(Me.CheckBox16)
        Me.pnlContents.Controls.Add(Me.CheckBox8)
        Me.pnlContents.Controls.Add(Me.CheckBox2)
        Me.pnlContents.Controls.Add(Me.CheckBox7)
        Me.pnlContents.Controls.Add(Me.txtAddItem8)
        Me.pnlContents.Controls.Add(Me.txtAddItem7)
        Me.pnlContents.Controls.Add(Me.txtAddItem6)
        Me.pnlContents.Controls.Add(Me.txtAddItem5)
        Me.pnlContents.Controls.Add(Me.txtAddItem4)
        Me.pnlContents.Controls.Add(Me.txtAddItem3)
        Me.pnlContents.Controls.Add(Me.txtAddItem2)
        Me.pnlContents.Controls.Add(Me.txtAddItem1)
        Me.pnlContents.Controls.Add(Me.btnImageDel)
        Me.pnlContents.Controls.Add(Me.btnImageReg)
        Me.pnlContents.Controls.Add(Me.dtpBuyDate)
        Me.pnlContents.Controls.Add(Me.txtBigo)
        Me.pnlContents.Controls.Add(Me.txtBuyAmount)
        Me.pnlContents.Controls.Add(Me.fbCust)
        Me.pnlContents.Controls.Add(Me.fbUser)
        Me.pnlContents.Controls.Add(Me.fbOffr)
        Me.pnlContents.Controls.Add(Me.fbZone)
        Me.pnlContents.Controls.Add(Me.fbDept)
        Me.pnlContents.Controls.Add(Me.txtSpec)
        Me.pnlContents.Controls.Add(Me.fbItem)
        Me.pnlContents.Controls.Add(Me.txtModel)
        Me.pnlContents.Controls.Add(Me.txtName)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(774, 491)
        Me.pnlContents.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(386, 249)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox1.TabIndex = 60
        Me.CheckBox1.Text = "시리얼:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'tab1
        '
        Me.tab1.Controls.Add(Me.TabPage1)
        Me.tab1.Controls.Add(Me.TabPage2)
        Me.tab1.Controls.Add(Me.TabPage3)
        Me.tab1.Controls.Add(Me.TabPage4)
        Me.tab1.Controls.Add(Me.TabPage5)
        Me.tab1.Controls.Add(Me.TabPage6)
        Me.tab1.ItemSize = New System.Drawing.Size(48, 18)
        Me.tab1.Location = New System.Drawing.Point(361, 11)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(299, 221)
        Me.tab1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pic1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(291, 195)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pic1
        '
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(3, 3)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(285, 189)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic1.TabIndex = 0
        Me.pic1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pic2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(291, 195)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pic2
        '
        Me.pic2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic2.Location = New System.Drawing.Point(3, 3)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(285, 189)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic2.TabIndex = 1
        Me.pic2.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pic3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(291, 195)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pic3
        '
        Me.pic3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic3.Location = New System.Drawing.Point(0, 0)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(291, 195)
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic3.TabIndex = 1
        Me.pic3.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pic4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(291, 195)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'pic4
        '
        Me.pic4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic4.Location = New System.Drawing.Point(0, 0)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(291, 195)
        Me.pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic4.TabIndex = 1
        Me.pic4.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.pic5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(291, 195)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'pic5
        '
        Me.pic5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic5.Location = New System.Drawing.Point(0, 0)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(291, 195)
        Me.pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic5.TabIndex = 1
        Me.pic5.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.pic6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(291, 195)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'pic6
        '
        Me.pic6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic6.Location = New System.Drawing.Point(0, 0)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(291, 195)
        Me.pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic6.TabIndex = 1
        Me.pic6.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 12)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "수정할 항목을 체크해주세요."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 12)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "건의 자산 정보를 일괄 수정합니다."
        '
        'lblCheckedAssetCnt
        '
        Me.lblCheckedAssetCnt.AutoSize = True
        Me.lblCheckedAssetCnt.ForeColor = System.Drawing.Color.Red
        Me.lblCheckedAssetCnt.Location = New System.Drawing.Point(48, 18)
        Me.lblCheckedAssetCnt.Name = "lblCheckedAssetCnt"
        Me.lblCheckedAssetCnt.Size = New System.Drawing.Size(29, 12)
        Me.lblCheckedAssetCnt.TabIndex = 57
        Me.lblCheckedAssetCnt.Text = "0000"
        Me.lblCheckedAssetCnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "※ 총"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(386, 440)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox24.TabIndex = 55
        Me.CheckBox24.Text = "추가항목8:"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(386, 414)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox22.TabIndex = 55
        Me.CheckBox22.Text = "추가항목6:"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(386, 387)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox20.TabIndex = 55
        Me.CheckBox20.Text = "추가항목4:"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(386, 305)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox13.TabIndex = 55
        Me.CheckBox13.Text = "구매처:"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(386, 277)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox11.TabIndex = 55
        Me.CheckBox11.Text = "담당자:"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(386, 360)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox18.TabIndex = 55
        Me.CheckBox18.Text = "추가항목2:"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'fbCust
        '
        Me.fbCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
        Me.fbCust.AddNew = True
        Me.fbCust.Enabled = False
        Me.fbCust.Location = New System.Drawing.Point(451, 302)
        Me.fbCust.Name = "fbCust"
        Me.fbCust.Size = New System.Drawing.Size(161, 22)
        Me.fbCust.TabIndex = 27
        '
        'fbUser
        '
        Me.fbUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbUser.AddNew = True
        Me.fbUser.Enabled = False
        Me.fbUser.Location = New System.Drawing.Point(100, 302)
        Me.fbUser.Name = "fbUser"
        Me.fbUser.Size = New System.Drawing.Size(161, 22)
        Me.fbUser.TabIndex = 25
        '
        'fbOffr
        '
        Me.fbOffr.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbOffr.AddNew = True
        Me.fbOffr.Enabled = False
        Me.fbOffr.Location = New System.Drawing.Point(451, 274)
        Me.fbOffr.Name = "fbOffr"
        Me.fbOffr.Size = New System.Drawing.Size(161, 22)
        Me.fbOffr.TabIndex = 23
        '
        'fbZone
        '
        Me.fbZone.AcceptType = ucFindBox.enFindBoxType.EFB_ZONE
        Me.fbZone.Enabled = False
        Me.fbZone.Location = New System.Drawing.Point(100, 274)
        Me.fbZone.Name = "fbZone"
        Me.fbZone.Size = New System.Drawing.Size(161, 22)
        Me.fbZone.TabIndex = 21
        '
        'fbDept
        '
        Me.fbDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbDept.Enabled = False
        Me.fbDept.Location = New System.Drawing.Point(100, 246)
        Me.fbDept.Name = "fbDept"
        Me.fbDept.Size = New System.Drawing.Size(161, 22)
        Me.fbDept.TabIndex = 19
        '
        'fbItem
        '
        Me.fbItem.AcceptType = ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Enabled = False
        Me.fbItem.Location = New System.Drawing.Point(100, 83)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(161, 22)
        Me.fbItem.TabIndex = 3
        '
        'txtSerialno
        '
        Me.txtSerialno.Enabled = False
        Me.txtSerialno.Location = New System.Drawing.Point(468, 247)
        Me.txtSerialno.Name = "txtSerialno"
        Me.txtSerialno.Size = New System.Drawing.Size(244, 21)
        Me.txtSerialno.TabIndex = 61
        '
        'frmAssetsBatchEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(774, 529)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssetsBatchEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "선택 자산 일괄수정"
        Me.Panel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlContents.PerformLayout()
        Me.tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBatchSave As System.Windows.Forms.Button
    Friend WithEvents txtName As mjCtlTextBox.mjTextBox
    Friend WithEvents txtModel As mjCtlTextBox.mjTextBox
    Friend WithEvents fbItem As ucFindBox
    Friend WithEvents txtSpec As mjCtlTextBox.mjTextBox
    Friend WithEvents fbDept As ucFindBox
    Friend WithEvents fbZone As ucFindBox
    Friend WithEvents fbOffr As ucFindBox
    Friend WithEvents fbUser As ucFindBox
    Friend WithEvents fbCust As ucFindBox
    Friend WithEvents txtBuyAmount As mjCtlNumericBox.mjNumericBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
    Friend WithEvents dtpBuyDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnImageReg As System.Windows.Forms.Button
    Friend WithEvents btnImageDel As System.Windows.Forms.Button
    Friend WithEvents txtAddItem1 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem2 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem3 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem4 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem5 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem6 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem7 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem8 As mjCtlTextBox.mjTextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCheckedAssetCnt As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSerialno As mjCtlTextBox.mjTextBox
End Class
