<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsDB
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
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpRenItems = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRename3 = New mjCtlTextBox.mjTextBox
        Me.txtRename2 = New mjCtlTextBox.mjTextBox
        Me.txtRename1 = New mjCtlTextBox.mjTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCompanyName = New mjCtlTextBox.mjTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.grpAddItems = New System.Windows.Forms.GroupBox
        Me.chkItemCard8 = New System.Windows.Forms.CheckBox
        Me.chkItemCard7 = New System.Windows.Forms.CheckBox
        Me.chkItemCard6 = New System.Windows.Forms.CheckBox
        Me.chkItemCard5 = New System.Windows.Forms.CheckBox
        Me.chkItemCard4 = New System.Windows.Forms.CheckBox
        Me.chkItemCard3 = New System.Windows.Forms.CheckBox
        Me.chkItemCard2 = New System.Windows.Forms.CheckBox
        Me.chkItemCard1 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAddItem8 = New mjCtlTextBox.mjTextBox
        Me.chkItem8 = New System.Windows.Forms.CheckBox
        Me.txtAddItem7 = New mjCtlTextBox.mjTextBox
        Me.chkItem7 = New System.Windows.Forms.CheckBox
        Me.txtAddItem6 = New mjCtlTextBox.mjTextBox
        Me.chkItem6 = New System.Windows.Forms.CheckBox
        Me.txtAddItem5 = New mjCtlTextBox.mjTextBox
        Me.chkItem5 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAddItem4 = New mjCtlTextBox.mjTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkItem4 = New System.Windows.Forms.CheckBox
        Me.txtAddItem3 = New mjCtlTextBox.mjTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkItem3 = New System.Windows.Forms.CheckBox
        Me.txtAddItem2 = New mjCtlTextBox.mjTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkItem2 = New System.Windows.Forms.CheckBox
        Me.txtAddItem1 = New mjCtlTextBox.mjTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkItem1 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbMonth = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbBcodeLen = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpRenItems.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpAddItems.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(120, 24)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(505, 471)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.grpRenItems)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.grpAddItems)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(497, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "일반"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpRenItems
        '
        Me.grpRenItems.Controls.Add(Me.Label7)
        Me.grpRenItems.Controls.Add(Me.txtRename3)
        Me.grpRenItems.Controls.Add(Me.txtRename2)
        Me.grpRenItems.Controls.Add(Me.txtRename1)
        Me.grpRenItems.Controls.Add(Me.Label6)
        Me.grpRenItems.Controls.Add(Me.Label5)
        Me.grpRenItems.Controls.Add(Me.Label4)
        Me.grpRenItems.Location = New System.Drawing.Point(6, 85)
        Me.grpRenItems.Name = "grpRenItems"
        Me.grpRenItems.Size = New System.Drawing.Size(485, 113)
        Me.grpRenItems.TabIndex = 43
        Me.grpRenItems.TabStop = False
        Me.grpRenItems.Text = "자산정보 용어변경"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(215, 12)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "※ 각 항목명은  4자이내가 적당합니다."
        '
        'txtRename3
        '
        Me.txtRename3.Location = New System.Drawing.Point(331, 52)
        Me.txtRename3.Name = "txtRename3"
        Me.txtRename3.Size = New System.Drawing.Size(109, 21)
        Me.txtRename3.TabIndex = 47
        '
        'txtRename2
        '
        Me.txtRename2.Location = New System.Drawing.Point(96, 81)
        Me.txtRename2.Name = "txtRename2"
        Me.txtRename2.Size = New System.Drawing.Size(109, 21)
        Me.txtRename2.TabIndex = 46
        '
        'txtRename1
        '
        Me.txtRename1.Location = New System.Drawing.Point(96, 52)
        Me.txtRename1.Name = "txtRename1"
        Me.txtRename1.Size = New System.Drawing.Size(109, 21)
        Me.txtRename1.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(251, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 12)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "    규격   ->"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Image = My.Resources.Resources.점_파랑
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(16, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 12)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "    시리얼 ->"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(16, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 12)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "    모델명 ->"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCompanyName)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(485, 76)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "사용자 정보"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(76, 20)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(377, 21)
        Me.txtCompanyName.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Image = My.Resources.Resources.점_파랑
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(9, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 12)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "    회사명:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpAddItems
        '
        Me.grpAddItems.Controls.Add(Me.chkItemCard8)
        Me.grpAddItems.Controls.Add(Me.chkItemCard7)
        Me.grpAddItems.Controls.Add(Me.chkItemCard6)
        Me.grpAddItems.Controls.Add(Me.chkItemCard5)
        Me.grpAddItems.Controls.Add(Me.chkItemCard4)
        Me.grpAddItems.Controls.Add(Me.chkItemCard3)
        Me.grpAddItems.Controls.Add(Me.chkItemCard2)
        Me.grpAddItems.Controls.Add(Me.chkItemCard1)
        Me.grpAddItems.Controls.Add(Me.Label10)
        Me.grpAddItems.Controls.Add(Me.txtAddItem8)
        Me.grpAddItems.Controls.Add(Me.chkItem8)
        Me.grpAddItems.Controls.Add(Me.txtAddItem7)
        Me.grpAddItems.Controls.Add(Me.chkItem7)
        Me.grpAddItems.Controls.Add(Me.txtAddItem6)
        Me.grpAddItems.Controls.Add(Me.chkItem6)
        Me.grpAddItems.Controls.Add(Me.txtAddItem5)
        Me.grpAddItems.Controls.Add(Me.chkItem5)
        Me.grpAddItems.Controls.Add(Me.Label8)
        Me.grpAddItems.Controls.Add(Me.txtAddItem4)
        Me.grpAddItems.Controls.Add(Me.Label3)
        Me.grpAddItems.Controls.Add(Me.chkItem4)
        Me.grpAddItems.Controls.Add(Me.txtAddItem3)
        Me.grpAddItems.Controls.Add(Me.Label2)
        Me.grpAddItems.Controls.Add(Me.chkItem3)
        Me.grpAddItems.Controls.Add(Me.txtAddItem2)
        Me.grpAddItems.Controls.Add(Me.Label1)
        Me.grpAddItems.Controls.Add(Me.chkItem2)
        Me.grpAddItems.Controls.Add(Me.txtAddItem1)
        Me.grpAddItems.Controls.Add(Me.Label13)
        Me.grpAddItems.Controls.Add(Me.chkItem1)
        Me.grpAddItems.Location = New System.Drawing.Point(6, 204)
        Me.grpAddItems.Name = "grpAddItems"
        Me.grpAddItems.Size = New System.Drawing.Size(485, 171)
        Me.grpAddItems.TabIndex = 0
        Me.grpAddItems.TabStop = False
        Me.grpAddItems.Text = "자산정보 추가항목"
        '
        'chkItemCard8
        '
        Me.chkItemCard8.AutoSize = True
        Me.chkItemCard8.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard8.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard8.Location = New System.Drawing.Point(446, 137)
        Me.chkItemCard8.Name = "chkItemCard8"
        Me.chkItemCard8.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard8.TabIndex = 66
        Me.chkItemCard8.UseVisualStyleBackColor = False
        '
        'chkItemCard7
        '
        Me.chkItemCard7.AutoSize = True
        Me.chkItemCard7.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard7.Location = New System.Drawing.Point(446, 110)
        Me.chkItemCard7.Name = "chkItemCard7"
        Me.chkItemCard7.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard7.TabIndex = 65
        Me.chkItemCard7.UseVisualStyleBackColor = False
        '
        'chkItemCard6
        '
        Me.chkItemCard6.AutoSize = True
        Me.chkItemCard6.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard6.Location = New System.Drawing.Point(446, 83)
        Me.chkItemCard6.Name = "chkItemCard6"
        Me.chkItemCard6.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard6.TabIndex = 64
        Me.chkItemCard6.UseVisualStyleBackColor = False
        '
        'chkItemCard5
        '
        Me.chkItemCard5.AutoSize = True
        Me.chkItemCard5.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard5.Location = New System.Drawing.Point(446, 56)
        Me.chkItemCard5.Name = "chkItemCard5"
        Me.chkItemCard5.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard5.TabIndex = 63
        Me.chkItemCard5.UseVisualStyleBackColor = False
        '
        'chkItemCard4
        '
        Me.chkItemCard4.AutoSize = True
        Me.chkItemCard4.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard4.Location = New System.Drawing.Point(227, 137)
        Me.chkItemCard4.Name = "chkItemCard4"
        Me.chkItemCard4.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard4.TabIndex = 62
        Me.chkItemCard4.UseVisualStyleBackColor = False
        '
        'chkItemCard3
        '
        Me.chkItemCard3.AutoSize = True
        Me.chkItemCard3.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard3.Location = New System.Drawing.Point(227, 110)
        Me.chkItemCard3.Name = "chkItemCard3"
        Me.chkItemCard3.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard3.TabIndex = 61
        Me.chkItemCard3.UseVisualStyleBackColor = False
        '
        'chkItemCard2
        '
        Me.chkItemCard2.AutoSize = True
        Me.chkItemCard2.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard2.Location = New System.Drawing.Point(227, 83)
        Me.chkItemCard2.Name = "chkItemCard2"
        Me.chkItemCard2.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard2.TabIndex = 60
        Me.chkItemCard2.UseVisualStyleBackColor = False
        '
        'chkItemCard1
        '
        Me.chkItemCard1.AutoSize = True
        Me.chkItemCard1.BackColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemCard1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkItemCard1.Location = New System.Drawing.Point(227, 56)
        Me.chkItemCard1.Name = "chkItemCard1"
        Me.chkItemCard1.Size = New System.Drawing.Size(15, 14)
        Me.chkItemCard1.TabIndex = 59
        Me.chkItemCard1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(225, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(199, 12)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "※ 이력카드 출력 포함(체크시 포함)"
        '
        'txtAddItem8
        '
        Me.txtAddItem8.Location = New System.Drawing.Point(323, 133)
        Me.txtAddItem8.Name = "txtAddItem8"
        Me.txtAddItem8.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem8.TabIndex = 57
        '
        'chkItem8
        '
        Me.chkItem8.AutoSize = True
        Me.chkItem8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem8.Checked = True
        Me.chkItem8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem8.Location = New System.Drawing.Point(254, 136)
        Me.chkItem8.Name = "chkItem8"
        Me.chkItem8.Size = New System.Drawing.Size(58, 16)
        Me.chkItem8.TabIndex = 56
        Me.chkItem8.Text = "항목8:"
        Me.chkItem8.UseVisualStyleBackColor = True
        '
        'txtAddItem7
        '
        Me.txtAddItem7.Location = New System.Drawing.Point(323, 106)
        Me.txtAddItem7.Name = "txtAddItem7"
        Me.txtAddItem7.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem7.TabIndex = 55
        '
        'chkItem7
        '
        Me.chkItem7.AutoSize = True
        Me.chkItem7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem7.Checked = True
        Me.chkItem7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem7.Location = New System.Drawing.Point(254, 109)
        Me.chkItem7.Name = "chkItem7"
        Me.chkItem7.Size = New System.Drawing.Size(58, 16)
        Me.chkItem7.TabIndex = 54
        Me.chkItem7.Text = "항목7:"
        Me.chkItem7.UseVisualStyleBackColor = True
        '
        'txtAddItem6
        '
        Me.txtAddItem6.Location = New System.Drawing.Point(323, 79)
        Me.txtAddItem6.Name = "txtAddItem6"
        Me.txtAddItem6.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem6.TabIndex = 53
        '
        'chkItem6
        '
        Me.chkItem6.AutoSize = True
        Me.chkItem6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem6.Checked = True
        Me.chkItem6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem6.Location = New System.Drawing.Point(254, 82)
        Me.chkItem6.Name = "chkItem6"
        Me.chkItem6.Size = New System.Drawing.Size(58, 16)
        Me.chkItem6.TabIndex = 52
        Me.chkItem6.Text = "항목6:"
        Me.chkItem6.UseVisualStyleBackColor = True
        '
        'txtAddItem5
        '
        Me.txtAddItem5.Location = New System.Drawing.Point(323, 52)
        Me.txtAddItem5.Name = "txtAddItem5"
        Me.txtAddItem5.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem5.TabIndex = 51
        '
        'chkItem5
        '
        Me.chkItem5.AutoSize = True
        Me.chkItem5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem5.Checked = True
        Me.chkItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem5.Location = New System.Drawing.Point(254, 55)
        Me.chkItem5.Name = "chkItem5"
        Me.chkItem5.Size = New System.Drawing.Size(58, 16)
        Me.chkItem5.TabIndex = 50
        Me.chkItem5.Text = "항목5:"
        Me.chkItem5.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(215, 12)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "※ 각 항목명은  4자이내가 적당합니다."
        '
        'txtAddItem4
        '
        Me.txtAddItem4.Location = New System.Drawing.Point(103, 133)
        Me.txtAddItem4.Name = "txtAddItem4"
        Me.txtAddItem4.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem4.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(19, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "  "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkItem4
        '
        Me.chkItem4.AutoSize = True
        Me.chkItem4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem4.Checked = True
        Me.chkItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem4.Location = New System.Drawing.Point(34, 136)
        Me.chkItem4.Name = "chkItem4"
        Me.chkItem4.Size = New System.Drawing.Size(58, 16)
        Me.chkItem4.TabIndex = 39
        Me.chkItem4.Text = "항목4:"
        Me.chkItem4.UseVisualStyleBackColor = True
        '
        'txtAddItem3
        '
        Me.txtAddItem3.Location = New System.Drawing.Point(103, 106)
        Me.txtAddItem3.Name = "txtAddItem3"
        Me.txtAddItem3.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem3.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(19, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 12)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "  "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkItem3
        '
        Me.chkItem3.AutoSize = True
        Me.chkItem3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem3.Checked = True
        Me.chkItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem3.Location = New System.Drawing.Point(34, 109)
        Me.chkItem3.Name = "chkItem3"
        Me.chkItem3.Size = New System.Drawing.Size(58, 16)
        Me.chkItem3.TabIndex = 36
        Me.chkItem3.Text = "항목3:"
        Me.chkItem3.UseVisualStyleBackColor = True
        '
        'txtAddItem2
        '
        Me.txtAddItem2.Location = New System.Drawing.Point(103, 79)
        Me.txtAddItem2.Name = "txtAddItem2"
        Me.txtAddItem2.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem2.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(19, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 12)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "  "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkItem2
        '
        Me.chkItem2.AutoSize = True
        Me.chkItem2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem2.Checked = True
        Me.chkItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem2.Location = New System.Drawing.Point(34, 82)
        Me.chkItem2.Name = "chkItem2"
        Me.chkItem2.Size = New System.Drawing.Size(58, 16)
        Me.chkItem2.TabIndex = 33
        Me.chkItem2.Text = "항목2:"
        Me.chkItem2.UseVisualStyleBackColor = True
        '
        'txtAddItem1
        '
        Me.txtAddItem1.Location = New System.Drawing.Point(103, 52)
        Me.txtAddItem1.Name = "txtAddItem1"
        Me.txtAddItem1.Size = New System.Drawing.Size(117, 21)
        Me.txtAddItem1.TabIndex = 32
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Image = My.Resources.Resources.점_파랑
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(19, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 12)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "  "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkItem1
        '
        Me.chkItem1.AutoSize = True
        Me.chkItem1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItem1.Checked = True
        Me.chkItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem1.Location = New System.Drawing.Point(34, 55)
        Me.chkItem1.Name = "chkItem1"
        Me.chkItem1.Size = New System.Drawing.Size(58, 16)
        Me.chkItem1.TabIndex = 19
        Me.chkItem1.Text = "항목1:"
        Me.chkItem1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(497, 439)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "감가상각"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbMonth)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(485, 375)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(150, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "월"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbMonth.Location = New System.Drawing.Point(104, 20)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(40, 20)
        Me.cmbMonth.TabIndex = 65
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Image = My.Resources.Resources.점_파랑
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(9, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "    회계 시작월:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.닫기
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(436, 489)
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
        Me.btnOK.Location = New System.Drawing.Point(353, 489)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(2)
        Me.btnOK.Size = New System.Drawing.Size(77, 30)
        Me.btnOK.TabIndex = 65
        Me.btnOK.Text = "확인(&O)"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbBcodeLen)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 378)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(485, 54)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "기타"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Image = My.Resources.Resources.점_파랑
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(9, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(157, 12)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "    바코드 자동생성 시 길이:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbBcodeLen
        '
        Me.cmbBcodeLen.FormattingEnabled = True
        Me.cmbBcodeLen.Items.AddRange(New Object() {"6자리(000001~999999)", "8자리(00000001~99999999)", "10자리(0000000001~9999999999)", "13자리(0000000000001~9999999999999)"})
        Me.cmbBcodeLen.Location = New System.Drawing.Point(173, 20)
        Me.cmbBcodeLen.Name = "cmbBcodeLen"
        Me.cmbBcodeLen.Size = New System.Drawing.Size(288, 20)
        Me.cmbBcodeLen.TabIndex = 10
        '
        'frmOptionsDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(529, 528)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptionsDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "환경설정(공통) - 모든 사용자에게 적용됩니다.(DB에 저장)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpRenItems.ResumeLayout(False)
        Me.grpRenItems.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpAddItems.ResumeLayout(False)
        Me.grpAddItems.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As mjCtlTextBox.mjTextBox
    Friend WithEvents grpAddItems As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkItem1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem1 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtAddItem4 As mjCtlTextBox.mjTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkItem4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem3 As mjCtlTextBox.mjTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkItem3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem2 As mjCtlTextBox.mjTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkItem2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpRenItems As System.Windows.Forms.GroupBox
    Friend WithEvents txtRename3 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtRename2 As mjCtlTextBox.mjTextBox
    Friend WithEvents txtRename1 As mjCtlTextBox.mjTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAddItem8 As mjCtlTextBox.mjTextBox
    Friend WithEvents chkItem8 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem7 As mjCtlTextBox.mjTextBox
    Friend WithEvents chkItem7 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem6 As mjCtlTextBox.mjTextBox
    Friend WithEvents chkItem6 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddItem5 As mjCtlTextBox.mjTextBox
    Friend WithEvents chkItem5 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents chkItemCard8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCard1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBcodeLen As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
