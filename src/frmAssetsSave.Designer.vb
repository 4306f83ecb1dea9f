<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetsSave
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
        Me.pnlContents = New System.Windows.Forms.Panel()
        Me.chkUniq2 = New System.Windows.Forms.CheckBox()
        Me.chkUniq1 = New System.Windows.Forms.CheckBox()
        Me.txtAddItem8 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem8 = New System.Windows.Forms.Label()
        Me.txtAddItem7 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem7 = New System.Windows.Forms.Label()
        Me.txtAddItem6 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem6 = New System.Windows.Forms.Label()
        Me.txtAddItem5 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem5 = New System.Windows.Forms.Label()
        Me.tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.txtAddItem4 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem4 = New System.Windows.Forms.Label()
        Me.txtAddItem3 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem3 = New System.Windows.Forms.Label()
        Me.txtAddItem2 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem2 = New System.Windows.Forms.Label()
        Me.txtAddItem1 = New mjCtlTextBox.mjTextBox()
        Me.lblAddItem1 = New System.Windows.Forms.Label()
        Me.btnImageDel = New System.Windows.Forms.Button()
        Me.btnImageReg = New System.Windows.Forms.Button()
        Me.cmbAssetStat = New System.Windows.Forms.ComboBox()
        Me.dtpBuyDate = New System.Windows.Forms.DateTimePicker()
        Me.txtBigo = New mjCtlTextBox.mjTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBuyAmount = New mjCtlNumericBox.mjNumericBox()
        Me.txtBarcode = New mjCtlTextBox.mjTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.fbCust = New ucFindBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.fbUser = New ucFindBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.fbOffr = New ucFindBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.fbZone = New ucFindBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.fbDept = New ucFindBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSpec = New mjCtlTextBox.mjTextBox()
        Me.lblRenItem3 = New System.Windows.Forms.Label()
        Me.txtSerial = New mjCtlTextBox.mjTextBox()
        Me.lblRenItem2 = New System.Windows.Forms.Label()
        Me.fbItem = New ucFindBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtModel = New mjCtlTextBox.mjTextBox()
        Me.txtCode = New mjCtlTextBox.mjTextBox()
        Me.txtName = New mjCtlTextBox.mjTextBox()
        Me.lblRenItem1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkContinue = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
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
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContents.Controls.Add(Me.chkUniq2)
        Me.pnlContents.Controls.Add(Me.chkUniq1)
        Me.pnlContents.Controls.Add(Me.txtAddItem8)
        Me.pnlContents.Controls.Add(Me.lblAddItem8)
        Me.pnlContents.Controls.Add(Me.txtAddItem7)
        Me.pnlContents.Controls.Add(Me.lblAddItem7)
        Me.pnlContents.Controls.Add(Me.txtAddItem6)
        Me.pnlContents.Controls.Add(Me.lblAddItem6)
        Me.pnlContents.Controls.Add(Me.txtAddItem5)
        Me.pnlContents.Controls.Add(Me.lblAddItem5)
        Me.pnlContents.Controls.Add(Me.tab1)
        Me.pnlContents.Controls.Add(Me.txtAddItem4)
        Me.pnlContents.Controls.Add(Me.lblAddItem4)
        Me.pnlContents.Controls.Add(Me.txtAddItem3)
        Me.pnlContents.Controls.Add(Me.lblAddItem3)
        Me.pnlContents.Controls.Add(Me.txtAddItem2)
        Me.pnlContents.Controls.Add(Me.lblAddItem2)
        Me.pnlContents.Controls.Add(Me.txtAddItem1)
        Me.pnlContents.Controls.Add(Me.lblAddItem1)
        Me.pnlContents.Controls.Add(Me.btnImageDel)
        Me.pnlContents.Controls.Add(Me.btnImageReg)
        Me.pnlContents.Controls.Add(Me.cmbAssetStat)
        Me.pnlContents.Controls.Add(Me.dtpBuyDate)
        Me.pnlContents.Controls.Add(Me.txtBigo)
        Me.pnlContents.Controls.Add(Me.Label17)
        Me.pnlContents.Controls.Add(Me.txtBuyAmount)
        Me.pnlContents.Controls.Add(Me.txtBarcode)
        Me.pnlContents.Controls.Add(Me.Label16)
        Me.pnlContents.Controls.Add(Me.Label15)
        Me.pnlContents.Controls.Add(Me.fbCust)
        Me.pnlContents.Controls.Add(Me.Label14)
        Me.pnlContents.Controls.Add(Me.fbUser)
        Me.pnlContents.Controls.Add(Me.Label13)
        Me.pnlContents.Controls.Add(Me.fbOffr)
        Me.pnlContents.Controls.Add(Me.Label12)
        Me.pnlContents.Controls.Add(Me.fbZone)
        Me.pnlContents.Controls.Add(Me.Label11)
        Me.pnlContents.Controls.Add(Me.fbDept)
        Me.pnlContents.Controls.Add(Me.Label10)
        Me.pnlContents.Controls.Add(Me.Label8)
        Me.pnlContents.Controls.Add(Me.Label7)
        Me.pnlContents.Controls.Add(Me.txtSpec)
        Me.pnlContents.Controls.Add(Me.lblRenItem3)
        Me.pnlContents.Controls.Add(Me.txtSerial)
        Me.pnlContents.Controls.Add(Me.lblRenItem2)
        Me.pnlContents.Controls.Add(Me.fbItem)
        Me.pnlContents.Controls.Add(Me.Label4)
        Me.pnlContents.Controls.Add(Me.txtModel)
        Me.pnlContents.Controls.Add(Me.txtCode)
        Me.pnlContents.Controls.Add(Me.txtName)
        Me.pnlContents.Controls.Add(Me.lblRenItem1)
        Me.pnlContents.Controls.Add(Me.Label2)
        Me.pnlContents.Controls.Add(Me.Label1)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(774, 491)
        Me.pnlContents.TabIndex = 0
        '
        'chkUniq2
        '
        Me.chkUniq2.AutoSize = True
        Me.chkUniq2.Location = New System.Drawing.Point(618, 323)
        Me.chkUniq2.Name = "chkUniq2"
        Me.chkUniq2.Size = New System.Drawing.Size(72, 16)
        Me.chkUniq2.TabIndex = 54
        Me.chkUniq2.Text = "중복체크"
        Me.chkUniq2.UseVisualStyleBackColor = True
        '
        'chkUniq1
        '
        Me.chkUniq1.AutoSize = True
        Me.chkUniq1.Location = New System.Drawing.Point(272, 132)
        Me.chkUniq1.Name = "chkUniq1"
        Me.chkUniq1.Size = New System.Drawing.Size(72, 16)
        Me.chkUniq1.TabIndex = 53
        Me.chkUniq1.Text = "중복체크"
        Me.chkUniq1.UseVisualStyleBackColor = True
        '
        'txtAddItem8
        '
        Me.txtAddItem8.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem8.Location = New System.Drawing.Point(468, 457)
        Me.txtAddItem8.Name = "txtAddItem8"
        Me.txtAddItem8.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem8.TabIndex = 52
        '
        'lblAddItem8
        '
        Me.lblAddItem8.AutoSize = True
        Me.lblAddItem8.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem8.Location = New System.Drawing.Point(387, 460)
        Me.lblAddItem8.Name = "lblAddItem8"
        Me.lblAddItem8.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem8.TabIndex = 51
        Me.lblAddItem8.Text = "    추가항목8:"
        Me.lblAddItem8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem7
        '
        Me.txtAddItem7.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem7.Location = New System.Drawing.Point(100, 457)
        Me.txtAddItem7.Name = "txtAddItem7"
        Me.txtAddItem7.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem7.TabIndex = 50
        '
        'lblAddItem7
        '
        Me.lblAddItem7.AutoSize = True
        Me.lblAddItem7.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem7.Location = New System.Drawing.Point(19, 460)
        Me.lblAddItem7.Name = "lblAddItem7"
        Me.lblAddItem7.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem7.TabIndex = 49
        Me.lblAddItem7.Text = "    추가항목7:"
        Me.lblAddItem7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem6
        '
        Me.txtAddItem6.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem6.Location = New System.Drawing.Point(468, 430)
        Me.txtAddItem6.Name = "txtAddItem6"
        Me.txtAddItem6.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem6.TabIndex = 48
        '
        'lblAddItem6
        '
        Me.lblAddItem6.AutoSize = True
        Me.lblAddItem6.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem6.Location = New System.Drawing.Point(387, 433)
        Me.lblAddItem6.Name = "lblAddItem6"
        Me.lblAddItem6.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem6.TabIndex = 47
        Me.lblAddItem6.Text = "    추가항목6:"
        Me.lblAddItem6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem5
        '
        Me.txtAddItem5.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem5.Location = New System.Drawing.Point(100, 430)
        Me.txtAddItem5.Name = "txtAddItem5"
        Me.txtAddItem5.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem5.TabIndex = 46
        '
        'lblAddItem5
        '
        Me.lblAddItem5.AutoSize = True
        Me.lblAddItem5.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem5.Location = New System.Drawing.Point(19, 433)
        Me.lblAddItem5.Name = "lblAddItem5"
        Me.lblAddItem5.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem5.TabIndex = 45
        Me.lblAddItem5.Text = "    추가항목5:"
        Me.lblAddItem5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tab1
        '
        Me.tab1.Controls.Add(Me.TabPage1)
        Me.tab1.Controls.Add(Me.TabPage2)
        Me.tab1.Controls.Add(Me.TabPage3)
        Me.tab1.Controls.Add(Me.TabPage4)
        Me.tab1.Controls.Add(Me.TabPage5)
        Me.tab1.Controls.Add(Me.TabPage6)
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
        Me.pic1.TabIndex = 34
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
        Me.pic2.TabIndex = 35
        Me.pic2.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pic3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(291, 195)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pic3
        '
        Me.pic3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic3.Location = New System.Drawing.Point(3, 3)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(285, 189)
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic3.TabIndex = 35
        Me.pic3.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pic4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(291, 195)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'pic4
        '
        Me.pic4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic4.Location = New System.Drawing.Point(3, 3)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(285, 189)
        Me.pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic4.TabIndex = 35
        Me.pic4.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.pic5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(291, 195)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'pic5
        '
        Me.pic5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic5.Location = New System.Drawing.Point(3, 3)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(285, 189)
        Me.pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic5.TabIndex = 35
        Me.pic5.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.pic6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(291, 195)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'pic6
        '
        Me.pic6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic6.Location = New System.Drawing.Point(3, 3)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(285, 189)
        Me.pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic6.TabIndex = 35
        Me.pic6.TabStop = False
        '
        'txtAddItem4
        '
        Me.txtAddItem4.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem4.Location = New System.Drawing.Point(468, 403)
        Me.txtAddItem4.Name = "txtAddItem4"
        Me.txtAddItem4.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem4.TabIndex = 44
        '
        'lblAddItem4
        '
        Me.lblAddItem4.AutoSize = True
        Me.lblAddItem4.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem4.Location = New System.Drawing.Point(387, 406)
        Me.lblAddItem4.Name = "lblAddItem4"
        Me.lblAddItem4.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem4.TabIndex = 43
        Me.lblAddItem4.Text = "    추가항목4:"
        Me.lblAddItem4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem3
        '
        Me.txtAddItem3.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem3.Location = New System.Drawing.Point(100, 403)
        Me.txtAddItem3.Name = "txtAddItem3"
        Me.txtAddItem3.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem3.TabIndex = 42
        '
        'lblAddItem3
        '
        Me.lblAddItem3.AutoSize = True
        Me.lblAddItem3.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem3.Location = New System.Drawing.Point(19, 406)
        Me.lblAddItem3.Name = "lblAddItem3"
        Me.lblAddItem3.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem3.TabIndex = 41
        Me.lblAddItem3.Text = "    추가항목3:"
        Me.lblAddItem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem2
        '
        Me.txtAddItem2.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem2.Location = New System.Drawing.Point(468, 376)
        Me.txtAddItem2.Name = "txtAddItem2"
        Me.txtAddItem2.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem2.TabIndex = 40
        '
        'lblAddItem2
        '
        Me.lblAddItem2.AutoSize = True
        Me.lblAddItem2.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem2.Location = New System.Drawing.Point(387, 379)
        Me.lblAddItem2.Name = "lblAddItem2"
        Me.lblAddItem2.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem2.TabIndex = 39
        Me.lblAddItem2.Text = "    추가항목2:"
        Me.lblAddItem2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItem1
        '
        Me.txtAddItem1.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtAddItem1.Location = New System.Drawing.Point(100, 376)
        Me.txtAddItem1.Name = "txtAddItem1"
        Me.txtAddItem1.Size = New System.Drawing.Size(244, 21)
        Me.txtAddItem1.TabIndex = 38
        '
        'lblAddItem1
        '
        Me.lblAddItem1.AutoSize = True
        Me.lblAddItem1.Image = My.Resources.Resources.점_파랑
        Me.lblAddItem1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddItem1.Location = New System.Drawing.Point(19, 379)
        Me.lblAddItem1.Name = "lblAddItem1"
        Me.lblAddItem1.Size = New System.Drawing.Size(79, 12)
        Me.lblAddItem1.TabIndex = 37
        Me.lblAddItem1.Text = "    추가항목1:"
        Me.lblAddItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'cmbAssetStat
        '
        Me.cmbAssetStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAssetStat.FormattingEnabled = True
        Me.cmbAssetStat.Location = New System.Drawing.Point(100, 322)
        Me.cmbAssetStat.Name = "cmbAssetStat"
        Me.cmbAssetStat.Size = New System.Drawing.Size(100, 20)
        Me.cmbAssetStat.TabIndex = 29
        Me.cmbAssetStat.TabStop = False
        '
        'dtpBuyDate
        '
        Me.dtpBuyDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate.Location = New System.Drawing.Point(100, 184)
        Me.dtpBuyDate.Name = "dtpBuyDate"
        Me.dtpBuyDate.Size = New System.Drawing.Size(100, 21)
        Me.dtpBuyDate.TabIndex = 13
        '
        'txtBigo
        '
        Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBigo.Location = New System.Drawing.Point(100, 349)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(612, 21)
        Me.txtBigo.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Image = My.Resources.Resources.점_파랑
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(19, 352)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 12)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "    비고:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyAmount
        '
        Me.txtBuyAmount.Location = New System.Drawing.Point(100, 211)
        Me.txtBuyAmount.Name = "txtBuyAmount"
        Me.txtBuyAmount.Size = New System.Drawing.Size(161, 21)
        Me.txtBuyAmount.TabIndex = 15
        Me.txtBuyAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBarcode
        '
        Me.txtBarcode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtBarcode.Location = New System.Drawing.Point(451, 321)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(161, 21)
        Me.txtBarcode.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Image = My.Resources.Resources.점_파랑
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(387, 324)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "    바코드:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Image = My.Resources.Resources.점_파랑
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(19, 325)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "    사용상태:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbCust
        '
        Me.fbCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
        Me.fbCust.AddNew = True
        Me.fbCust.Location = New System.Drawing.Point(451, 293)
        Me.fbCust.Name = "fbCust"
        Me.fbCust.Size = New System.Drawing.Size(161, 22)
        Me.fbCust.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Image = My.Resources.Resources.점_파랑
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(387, 298)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "    구매처:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbUser
        '
        Me.fbUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbUser.AddNew = True
        Me.fbUser.Location = New System.Drawing.Point(100, 294)
        Me.fbUser.Name = "fbUser"
        Me.fbUser.Size = New System.Drawing.Size(161, 22)
        Me.fbUser.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Image = My.Resources.Resources.점_파랑
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(19, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "    사용자:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbOffr
        '
        Me.fbOffr.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbOffr.AddNew = True
        Me.fbOffr.Location = New System.Drawing.Point(451, 265)
        Me.fbOffr.Name = "fbOffr"
        Me.fbOffr.Size = New System.Drawing.Size(161, 22)
        Me.fbOffr.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Image = My.Resources.Resources.점_파랑
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(387, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "    담당자:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbZone
        '
        Me.fbZone.AcceptType = ucFindBox.enFindBoxType.EFB_ZONE
        Me.fbZone.Location = New System.Drawing.Point(100, 266)
        Me.fbZone.Name = "fbZone"
        Me.fbZone.Size = New System.Drawing.Size(161, 22)
        Me.fbZone.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Image = My.Resources.Resources.점_파랑
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(19, 271)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "    위치:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbDept
        '
        Me.fbDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbDept.Location = New System.Drawing.Point(100, 238)
        Me.fbDept.Name = "fbDept"
        Me.fbDept.Size = New System.Drawing.Size(161, 22)
        Me.fbDept.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(19, 243)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "    부서:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Image = My.Resources.Resources.점_파랑
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(19, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "    취득가액:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Image = My.Resources.Resources.점_파랑
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(19, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "    취득일자:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpec
        '
        Me.txtSpec.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtSpec.Location = New System.Drawing.Point(100, 157)
        Me.txtSpec.Name = "txtSpec"
        Me.txtSpec.Size = New System.Drawing.Size(244, 21)
        Me.txtSpec.TabIndex = 11
        '
        'lblRenItem3
        '
        Me.lblRenItem3.AutoSize = True
        Me.lblRenItem3.Image = My.Resources.Resources.점_파랑
        Me.lblRenItem3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem3.Location = New System.Drawing.Point(19, 160)
        Me.lblRenItem3.Name = "lblRenItem3"
        Me.lblRenItem3.Size = New System.Drawing.Size(49, 12)
        Me.lblRenItem3.TabIndex = 10
        Me.lblRenItem3.Text = "    규격:"
        Me.lblRenItem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSerial
        '
        Me.txtSerial.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtSerial.Location = New System.Drawing.Point(100, 130)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(161, 21)
        Me.txtSerial.TabIndex = 9
        '
        'lblRenItem2
        '
        Me.lblRenItem2.AutoSize = True
        Me.lblRenItem2.Image = My.Resources.Resources.점_파랑
        Me.lblRenItem2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem2.Location = New System.Drawing.Point(19, 134)
        Me.lblRenItem2.Name = "lblRenItem2"
        Me.lblRenItem2.Size = New System.Drawing.Size(61, 12)
        Me.lblRenItem2.TabIndex = 8
        Me.lblRenItem2.Text = "    시리얼:"
        Me.lblRenItem2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbItem
        '
        Me.fbItem.AcceptType = ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(100, 48)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(161, 22)
        Me.fbItem.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(19, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModel
        '
        Me.txtModel.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtModel.Location = New System.Drawing.Point(100, 103)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(244, 21)
        Me.txtModel.TabIndex = 7
        '
        'txtCode
        '
        Me.txtCode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtCode.Location = New System.Drawing.Point(100, 21)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(161, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        '
        'txtName
        '
        Me.txtName.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.dEAT_ALL
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(100, 76)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(244, 21)
        Me.txtName.TabIndex = 5
        '
        'lblRenItem1
        '
        Me.lblRenItem1.AutoSize = True
        Me.lblRenItem1.Image = My.Resources.Resources.점_파랑
        Me.lblRenItem1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem1.Location = New System.Drawing.Point(19, 106)
        Me.lblRenItem1.Name = "lblRenItem1"
        Me.lblRenItem1.Size = New System.Drawing.Size(61, 12)
        Me.lblRenItem1.TabIndex = 6
        Me.lblRenItem1.Text = "    모델명:"
        Me.lblRenItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(19, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "    자산명:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(19, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "    코드:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'chkContinue
        '
        Me.chkContinue.AutoSize = True
        Me.chkContinue.BackColor = System.Drawing.Color.Transparent
        Me.chkContinue.ForeColor = System.Drawing.Color.White
        Me.chkContinue.Location = New System.Drawing.Point(9, 11)
        Me.chkContinue.Name = "chkContinue"
        Me.chkContinue.Size = New System.Drawing.Size(119, 16)
        Me.chkContinue.TabIndex = 11
        Me.chkContinue.TabStop = False
        Me.chkContinue.Text = "계속 등록하기(&N)"
        Me.chkContinue.UseVisualStyleBackColor = False
        Me.chkContinue.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkContinue)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 491)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 38)
        Me.Panel1.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(613, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmAssetsSave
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
        Me.Name = "frmAssetsSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "자산"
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
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkContinue As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRenItem1 As System.Windows.Forms.Label
    Friend WithEvents txtName As mjCtlTextBox.mjTextBox
    Friend WithEvents txtModel As mjCtlTextBox.mjTextBox
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents txtBarcode As mjCtlTextBox.mjTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents fbCust As ucFindBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents fbUser As ucFindBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents fbOffr As ucFindBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents fbZone As ucFindBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents fbDept As ucFindBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSpec As mjCtlTextBox.mjTextBox
    Friend WithEvents lblRenItem3 As System.Windows.Forms.Label
    Friend WithEvents txtSerial As mjCtlTextBox.mjTextBox
    Friend WithEvents lblRenItem2 As System.Windows.Forms.Label
    Friend WithEvents fbItem As ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBuyAmount As mjCtlNumericBox.mjNumericBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtpBuyDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbAssetStat As System.Windows.Forms.ComboBox
    Friend WithEvents btnImageDel As System.Windows.Forms.Button
    Friend WithEvents btnImageReg As System.Windows.Forms.Button
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAddItem4 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem4 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem3 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem3 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem2 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem2 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem1 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem1 As System.Windows.Forms.Label
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAddItem8 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem8 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem7 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem7 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem6 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem6 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem5 As mjCtlTextBox.mjTextBox
    Friend WithEvents lblAddItem5 As System.Windows.Forms.Label
    Friend WithEvents chkUniq1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkUniq2 As System.Windows.Forms.CheckBox
End Class
