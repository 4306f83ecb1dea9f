<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepreCodeSave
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
        Me.pnlContents = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlRound = New System.Windows.Forms.Panel
        Me.optRoundDown = New System.Windows.Forms.RadioButton
        Me.optRoundUp = New System.Windows.Forms.RadioButton
        Me.optRound = New System.Windows.Forms.RadioButton
        Me.pnlType = New System.Windows.Forms.Panel
        Me.optType1 = New System.Windows.Forms.RadioButton
        Me.optType0 = New System.Windows.Forms.RadioButton
        Me.ntxYears = New mjCtlNumericBox.mjNumericBox
        Me.txtBigo = New mjCtlTextBox.mjTextBox
        Me.txtCode = New mjCtlTextBox.mjTextBox
        Me.txtName = New mjCtlTextBox.mjTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.chkContinue = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSave = New System.Windows.Forms.Button
        Me.pnlContents.SuspendLayout()
        Me.pnlRound.SuspendLayout()
        Me.pnlType.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContents.Controls.Add(Me.Label6)
        Me.pnlContents.Controls.Add(Me.pnlRound)
        Me.pnlContents.Controls.Add(Me.pnlType)
        Me.pnlContents.Controls.Add(Me.ntxYears)
        Me.pnlContents.Controls.Add(Me.txtBigo)
        Me.pnlContents.Controls.Add(Me.txtCode)
        Me.pnlContents.Controls.Add(Me.txtName)
        Me.pnlContents.Controls.Add(Me.Label12)
        Me.pnlContents.Controls.Add(Me.Label5)
        Me.pnlContents.Controls.Add(Me.Label4)
        Me.pnlContents.Controls.Add(Me.Label3)
        Me.pnlContents.Controls.Add(Me.Label2)
        Me.pnlContents.Controls.Add(Me.Label1)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(529, 240)
        Me.pnlContents.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(124, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "(소수점이하 4째자리에서 처리)"
        '
        'pnlRound
        '
        Me.pnlRound.Controls.Add(Me.optRoundDown)
        Me.pnlRound.Controls.Add(Me.optRoundUp)
        Me.pnlRound.Controls.Add(Me.optRound)
        Me.pnlRound.Location = New System.Drawing.Point(123, 125)
        Me.pnlRound.Name = "pnlRound"
        Me.pnlRound.Size = New System.Drawing.Size(227, 28)
        Me.pnlRound.TabIndex = 9
        '
        'optRoundDown
        '
        Me.optRoundDown.AutoSize = True
        Me.optRoundDown.Location = New System.Drawing.Point(147, 6)
        Me.optRoundDown.Name = "optRoundDown"
        Me.optRoundDown.Size = New System.Drawing.Size(47, 16)
        Me.optRoundDown.TabIndex = 28
        Me.optRoundDown.Text = "버림"
        Me.optRoundDown.UseVisualStyleBackColor = True
        '
        'optRoundUp
        '
        Me.optRoundUp.AutoSize = True
        Me.optRoundUp.Location = New System.Drawing.Point(84, 6)
        Me.optRoundUp.Name = "optRoundUp"
        Me.optRoundUp.Size = New System.Drawing.Size(47, 16)
        Me.optRoundUp.TabIndex = 27
        Me.optRoundUp.Text = "올림"
        Me.optRoundUp.UseVisualStyleBackColor = True
        '
        'optRound
        '
        Me.optRound.AutoSize = True
        Me.optRound.Checked = True
        Me.optRound.Location = New System.Drawing.Point(3, 6)
        Me.optRound.Name = "optRound"
        Me.optRound.Size = New System.Drawing.Size(59, 16)
        Me.optRound.TabIndex = 26
        Me.optRound.TabStop = True
        Me.optRound.Text = "반올림"
        Me.optRound.UseVisualStyleBackColor = True
        '
        'pnlType
        '
        Me.pnlType.Controls.Add(Me.optType1)
        Me.pnlType.Controls.Add(Me.optType0)
        Me.pnlType.Location = New System.Drawing.Point(121, 72)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(230, 24)
        Me.pnlType.TabIndex = 5
        '
        'optType1
        '
        Me.optType1.AutoSize = True
        Me.optType1.Checked = True
        Me.optType1.Location = New System.Drawing.Point(85, 6)
        Me.optType1.Name = "optType1"
        Me.optType1.Size = New System.Drawing.Size(59, 16)
        Me.optType1.TabIndex = 26
        Me.optType1.TabStop = True
        Me.optType1.Text = "정률법"
        Me.optType1.UseVisualStyleBackColor = True
        '
        'optType0
        '
        Me.optType0.AutoSize = True
        Me.optType0.Location = New System.Drawing.Point(5, 6)
        Me.optType0.Name = "optType0"
        Me.optType0.Size = New System.Drawing.Size(59, 16)
        Me.optType0.TabIndex = 25
        Me.optType0.Text = "정액법"
        Me.optType0.UseVisualStyleBackColor = True
        '
        'ntxYears
        '
        Me.ntxYears.Location = New System.Drawing.Point(123, 100)
        Me.ntxYears.MaxLength = 3
        Me.ntxYears.Name = "ntxYears"
        Me.ntxYears.Size = New System.Drawing.Size(59, 21)
        Me.ntxYears.TabIndex = 7
        Me.ntxYears.Text = "5"
        Me.ntxYears.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ntxYears.ThousandsSeparator = False
        '
        'txtBigo
        '
        Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.mjEngKorNumDashDot
        Me.txtBigo.Location = New System.Drawing.Point(123, 188)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(362, 21)
        Me.txtBigo.TabIndex = 11
        '
        'txtCode
        '
        Me.txtCode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.mjEngKorNumDashDot
        Me.txtCode.Location = New System.Drawing.Point(123, 21)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(228, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        '
        'txtName
        '
        Me.txtName.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.mjEngKorNumDashDot
        Me.txtName.Location = New System.Drawing.Point(123, 48)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(228, 21)
        Me.txtName.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Image = My.Resources.Resources.점_파랑
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(19, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 12)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "    비고:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Image = My.Resources.Resources.점_파랑
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(19, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "    상각률소수점:"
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
        Me.Label4.Text = "    내용연수:"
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
        Me.Label3.Text = "    감가상각법:"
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
        Me.Label2.Size = New System.Drawing.Size(85, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "    계정과목명:"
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
        Me.btnClose.Location = New System.Drawing.Point(447, 3)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(529, 38)
        Me.Panel1.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(368, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmDepreCodeSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(529, 278)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDepreCodeSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "감가상각 계정과목"
        Me.pnlContents.ResumeLayout(False)
        Me.pnlContents.PerformLayout()
        Me.pnlRound.ResumeLayout(False)
        Me.pnlRound.PerformLayout()
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtName As mjCtlTextBox.mjTextBox
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
    Friend WithEvents optType1 As System.Windows.Forms.RadioButton
    Friend WithEvents optType0 As System.Windows.Forms.RadioButton
    Friend WithEvents ntxYears As mjCtlNumericBox.mjNumericBox
    Friend WithEvents pnlRound As System.Windows.Forms.Panel
    Friend WithEvents optRoundDown As System.Windows.Forms.RadioButton
    Friend WithEvents optRoundUp As System.Windows.Forms.RadioButton
    Friend WithEvents optRound As System.Windows.Forms.RadioButton
    Friend WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
