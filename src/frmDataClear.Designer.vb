<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataClear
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataClear))
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnBackup = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkItem = New System.Windows.Forms.CheckBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.chkDept = New System.Windows.Forms.CheckBox
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.chkCust = New System.Windows.Forms.CheckBox
        Me.chkAuth = New System.Windows.Forms.CheckBox
        Me.chkEmp = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.btnDeSelectAll = New System.Windows.Forms.Button
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(436, 421)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 64
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        Me.btnBackup.BackColor = System.Drawing.Color.OrangeRed
        Me.btnBackup.ForeColor = System.Drawing.Color.White
        Me.btnBackup.Location = New System.Drawing.Point(12, 421)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(142, 30)
        Me.btnBackup.TabIndex = 70
        Me.btnBackup.Text = "데이터 초기화"
        Me.btnBackup.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 12)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "※ 데이터 초기화란 입력된 모든 데이터를 삭제하는 기능입니다."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(12, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 12)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "- 삭제할 데이터를 선택해 주십시요."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(26, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(245, 12)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "(삭제된 데이터는 복구가 불가능합니다.)"
        '
        'chkItem
        '
        Me.chkItem.AutoSize = True
        Me.chkItem.Location = New System.Drawing.Point(15, 58)
        Me.chkItem.Name = "chkItem"
        Me.chkItem.Size = New System.Drawing.Size(48, 16)
        Me.chkItem.TabIndex = 76
        Me.chkItem.Text = "품목"
        Me.chkItem.UseVisualStyleBackColor = True
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(15, 80)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(48, 16)
        Me.chkZone.TabIndex = 77
        Me.chkZone.Text = "위치"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'chkDept
        '
        Me.chkDept.AutoSize = True
        Me.chkDept.Location = New System.Drawing.Point(15, 102)
        Me.chkDept.Name = "chkDept"
        Me.chkDept.Size = New System.Drawing.Size(48, 16)
        Me.chkDept.TabIndex = 78
        Me.chkDept.Text = "부서"
        Me.chkDept.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(15, 14)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 76
        Me.btnSelectAll.Text = "전체선택"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'chkCust
        '
        Me.chkCust.AutoSize = True
        Me.chkCust.Location = New System.Drawing.Point(15, 136)
        Me.chkCust.Name = "chkCust"
        Me.chkCust.Size = New System.Drawing.Size(48, 16)
        Me.chkCust.TabIndex = 79
        Me.chkCust.Text = "업체"
        Me.chkCust.UseVisualStyleBackColor = True
        '
        'chkAuth
        '
        Me.chkAuth.AutoSize = True
        Me.chkAuth.Location = New System.Drawing.Point(15, 158)
        Me.chkAuth.Name = "chkAuth"
        Me.chkAuth.Size = New System.Drawing.Size(48, 16)
        Me.chkAuth.TabIndex = 80
        Me.chkAuth.Text = "권한"
        Me.chkAuth.UseVisualStyleBackColor = True
        '
        'chkEmp
        '
        Me.chkEmp.AutoSize = True
        Me.chkEmp.Location = New System.Drawing.Point(15, 180)
        Me.chkEmp.Name = "chkEmp"
        Me.chkEmp.Size = New System.Drawing.Size(48, 16)
        Me.chkEmp.TabIndex = 81
        Me.chkEmp.Text = "사원"
        Me.chkEmp.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Enabled = False
        Me.CheckBox8.Location = New System.Drawing.Point(15, 218)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox8.TabIndex = 83
        Me.CheckBox8.Text = "자산정보"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Enabled = False
        Me.CheckBox7.Location = New System.Drawing.Point(15, 240)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox7.TabIndex = 84
        Me.CheckBox7.Text = "재물조사"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'btnDeSelectAll
        '
        Me.btnDeSelectAll.Location = New System.Drawing.Point(96, 14)
        Me.btnDeSelectAll.Name = "btnDeSelectAll"
        Me.btnDeSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnDeSelectAll.TabIndex = 85
        Me.btnDeSelectAll.Text = "전체해제"
        Me.btnDeSelectAll.UseVisualStyleBackColor = True
        '
        'lstLog
        '
        Me.lstLog.FormattingEnabled = True
        Me.lstLog.HorizontalScrollbar = True
        Me.lstLog.ItemHeight = 12
        Me.lstLog.Location = New System.Drawing.Point(223, 94)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(290, 316)
        Me.lstLog.TabIndex = 76
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDeSelectAll)
        Me.Panel1.Controls.Add(Me.btnSelectAll)
        Me.Panel1.Controls.Add(Me.chkItem)
        Me.Panel1.Controls.Add(Me.CheckBox7)
        Me.Panel1.Controls.Add(Me.chkZone)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.chkDept)
        Me.Panel1.Controls.Add(Me.chkEmp)
        Me.Panel1.Controls.Add(Me.chkCust)
        Me.Panel1.Controls.Add(Me.chkAuth)
        Me.Panel1.Location = New System.Drawing.Point(12, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 316)
        Me.Panel1.TabIndex = 77
        '
        'frmDataClear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(529, 463)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBackup)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDataClear"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "데이터 초기화"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkDept As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents chkCust As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmp As System.Windows.Forms.CheckBox
    Friend WithEvents chkAuth As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDeSelectAll As System.Windows.Forms.Button
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
