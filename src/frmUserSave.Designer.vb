<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSave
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
        Me.txtBigo = New mjCtlTextBox.mjTextBox()
        Me.txtEMail = New mjCtlTextBox.mjTextBox()
        Me.txtHp = New mjCtlTextBox.mjTextBox()
        Me.txtTel = New mjCtlTextBox.mjTextBox()
        Me.txtJobClass = New mjCtlTextBox.mjTextBox()
        Me.cmbAuth = New System.Windows.Forms.ComboBox()
        Me.fbDept = New ucFindBox()
        Me.txtPwd = New mjCtlTextBox.mjTextBox()
        Me.txtLoginID = New mjCtlTextBox.mjTextBox()
        Me.txtName = New mjCtlTextBox.mjTextBox()
        Me.txtCode = New mjCtlTextBox.mjTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkContinue = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pnlContents.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContents.Controls.Add(Me.txtBigo)
        Me.pnlContents.Controls.Add(Me.txtEMail)
        Me.pnlContents.Controls.Add(Me.txtHp)
        Me.pnlContents.Controls.Add(Me.txtTel)
        Me.pnlContents.Controls.Add(Me.txtJobClass)
        Me.pnlContents.Controls.Add(Me.cmbAuth)
        Me.pnlContents.Controls.Add(Me.fbDept)
        Me.pnlContents.Controls.Add(Me.txtPwd)
        Me.pnlContents.Controls.Add(Me.txtLoginID)
        Me.pnlContents.Controls.Add(Me.txtName)
        Me.pnlContents.Controls.Add(Me.txtCode)
        Me.pnlContents.Controls.Add(Me.Label11)
        Me.pnlContents.Controls.Add(Me.Label10)
        Me.pnlContents.Controls.Add(Me.Label9)
        Me.pnlContents.Controls.Add(Me.Label8)
        Me.pnlContents.Controls.Add(Me.Label7)
        Me.pnlContents.Controls.Add(Me.Label6)
        Me.pnlContents.Controls.Add(Me.Label5)
        Me.pnlContents.Controls.Add(Me.Label4)
        Me.pnlContents.Controls.Add(Me.Label3)
        Me.pnlContents.Controls.Add(Me.Label2)
        Me.pnlContents.Controls.Add(Me.Label1)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(400, 333)
        Me.pnlContents.TabIndex = 0
        '
        'txtBigo
        '
        Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atNone
        Me.txtBigo.Location = New System.Drawing.Point(123, 291)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(250, 21)
        Me.txtBigo.TabIndex = 21
        '
        'txtEMail
        '
        Me.txtEMail.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atDefault7
        Me.txtEMail.Location = New System.Drawing.Point(123, 264)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(228, 21)
        Me.txtEMail.TabIndex = 19
        '
        'txtHp
        '
        Me.txtHp.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atDefault3
        Me.txtHp.Location = New System.Drawing.Point(123, 237)
        Me.txtHp.Name = "txtHp"
        Me.txtHp.Size = New System.Drawing.Size(228, 21)
        Me.txtHp.TabIndex = 17
        '
        'txtTel
        '
        Me.txtTel.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atDefault3
        Me.txtTel.Location = New System.Drawing.Point(123, 210)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(228, 21)
        Me.txtTel.TabIndex = 15
        '
        'txtJobClass
        '
        Me.txtJobClass.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atNone
        Me.txtJobClass.Location = New System.Drawing.Point(123, 183)
        Me.txtJobClass.Name = "txtJobClass"
        Me.txtJobClass.Size = New System.Drawing.Size(228, 21)
        Me.txtJobClass.TabIndex = 13
        '
        'cmbAuth
        '
        Me.cmbAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuth.FormattingEnabled = True
        Me.cmbAuth.Location = New System.Drawing.Point(123, 156)
        Me.cmbAuth.Name = "cmbAuth"
        Me.cmbAuth.Size = New System.Drawing.Size(228, 20)
        Me.cmbAuth.TabIndex = 11
        '
        'fbDept
        '
        Me.fbDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbDept.Location = New System.Drawing.Point(123, 129)
        Me.fbDept.Name = "fbDept"
        Me.fbDept.Size = New System.Drawing.Size(228, 22)
        Me.fbDept.TabIndex = 9
        '
        'txtPwd
        '
        Me.txtPwd.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.acText
        Me.txtPwd.Location = New System.Drawing.Point(123, 102)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.Size = New System.Drawing.Size(228, 21)
        Me.txtPwd.TabIndex = 7
        '
        'txtLoginID
        '
        Me.txtLoginID.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.acText
        Me.txtLoginID.Location = New System.Drawing.Point(123, 75)
        Me.txtLoginID.Name = "txtLoginID"
        Me.txtLoginID.Size = New System.Drawing.Size(228, 21)
        Me.txtLoginID.TabIndex = 5
        '
        'txtName
        '
        Me.txtName.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atNone
        Me.txtName.Location = New System.Drawing.Point(123, 48)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(228, 21)
        Me.txtName.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atNone
        Me.txtCode.Location = New System.Drawing.Point(123, 21)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(228, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Image = My.Resources.Resources.점_파랑
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(19, 294)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "    메모:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(19, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "    이메일:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Image = My.Resources.Resources.점_파랑
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(19, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "    휴대폰번호:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Image = My.Resources.Resources.점_파랑
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(19, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "    전화번호:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Image = My.Resources.Resources.점_파랑
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(19, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "    직급:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(19, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "    권한코드:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Image = My.Resources.Resources.점_파랑
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(19, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "    부서:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(19, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "    비밀번호:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(19, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "    로그인 ID:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(19, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "    사원명:"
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
        Me.btnClose.Location = New System.Drawing.Point(318, 3)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 38)
        Me.Panel1.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(239, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmUserSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(400, 371)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사원"
        Me.pnlContents.ResumeLayout(False)
        Me.pnlContents.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkContinue As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents txtName As mjCtlTextBox.mjTextBox
    Friend WithEvents txtLoginID As mjCtlTextBox.mjTextBox
    Friend WithEvents txtPwd As mjCtlTextBox.mjTextBox
    Friend WithEvents fbDept As ucFindBox
    Friend WithEvents cmbAuth As System.Windows.Forms.ComboBox
    Friend WithEvents txtJobClass As mjCtlTextBox.mjTextBox
    Friend WithEvents txtTel As mjCtlTextBox.mjTextBox
    Friend WithEvents txtHp As mjCtlTextBox.mjTextBox
    Friend WithEvents txtEMail As mjCtlTextBox.mjTextBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
End Class
