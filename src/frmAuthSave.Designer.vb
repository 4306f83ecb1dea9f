<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAuthSave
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
    '코드 편집기로는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlContents = New System.Windows.Forms.Panel
        Me.txtBigo = New mjCtlTextBox.mjTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtName = New mjCtlTextBox.mjTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCode = New mjCtlTextBox.mjTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.chkContinue = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSave = New System.Windows.Forms.Button
        Me.pnlContents.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContents.Controls.Add(Me.txtBigo)
        Me.pnlContents.Controls.Add(Me.Label17)
        Me.pnlContents.Controls.Add(Me.txtName)
        Me.pnlContents.Controls.Add(Me.Label7)
        Me.pnlContents.Controls.Add(Me.txtCode)
        Me.pnlContents.Controls.Add(Me.Label1)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(495, 119)
        Me.pnlContents.TabIndex = 0
        '
        'txtBigo
        '
        Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atAll
        Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBigo.Location = New System.Drawing.Point(98, 75)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(368, 21)
        Me.txtBigo.TabIndex = 35
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Image = My.Resources.Resources.점_파랑
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(20, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 12)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "    메모:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atAll
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(98, 48)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(193, 21)
        Me.txtName.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Image = My.Resources.Resources.점_파랑
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(19, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "    권한명칭:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.atAll
        Me.txtCode.Location = New System.Drawing.Point(98, 21)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(100, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(19, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "    권한코드:"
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
        Me.btnClose.Location = New System.Drawing.Point(413, 3)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(495, 38)
        Me.Panel1.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(334, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmAuthSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(495, 157)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAuthSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용권한"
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
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtName As mjCtlTextBox.mjTextBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
