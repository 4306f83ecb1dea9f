<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetGraph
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnQuery = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbGraphType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.zg1 = New ZedGraph.ZedGraphControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbValUnit = New System.Windows.Forms.ComboBox
        Me.optValAvg = New System.Windows.Forms.RadioButton
        Me.optValSum = New System.Windows.Forms.RadioButton
        Me.optValCnt = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optDeptC = New System.Windows.Forms.RadioButton
        Me.optZoneC = New System.Windows.Forms.RadioButton
        Me.optItemC = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optTermX = New System.Windows.Forms.RadioButton
        Me.optDeptX = New System.Windows.Forms.RadioButton
        Me.optZoneX = New System.Windows.Forms.RadioButton
        Me.optItemX = New System.Windows.Forms.RadioButton
        Me.fbItemC = New ucFindBox
        Me.fbItemX = New ucFindBox
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(923, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnQuery
        '
        Me.btnQuery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = My.Resources.Resources.조회
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(840, 2)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbGraphType)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(244, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(761, 34)
        Me.Panel2.TabIndex = 59
        '
        'cmbGraphType
        '
        Me.cmbGraphType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGraphType.FormattingEnabled = True
        Me.cmbGraphType.Items.AddRange(New Object() {"Line", "Bar", "StackBar"})
        Me.cmbGraphType.Location = New System.Drawing.Point(96, 5)
        Me.cmbGraphType.Name = "cmbGraphType"
        Me.cmbGraphType.Size = New System.Drawing.Size(83, 20)
        Me.cmbGraphType.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(5, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "    그래프종류:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnQuery)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1005, 38)
        Me.Panel3.TabIndex = 58
        '
        'zg1
        '
        Me.zg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg1.IsShowPointValues = True
        Me.zg1.Location = New System.Drawing.Point(244, 72)
        Me.zg1.Name = "zg1"
        Me.zg1.ScrollGrace = 0
        Me.zg1.ScrollMaxX = 0
        Me.zg1.ScrollMaxY = 0
        Me.zg1.ScrollMaxY2 = 0
        Me.zg1.ScrollMinX = 0
        Me.zg1.ScrollMinY = 0
        Me.zg1.ScrollMinY2 = 0
        Me.zg1.Size = New System.Drawing.Size(761, 590)
        Me.zg1.TabIndex = 61
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 624)
        Me.Panel1.TabIndex = 63
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbValUnit)
        Me.GroupBox3.Controls.Add(Me.optValAvg)
        Me.GroupBox3.Controls.Add(Me.optValSum)
        Me.GroupBox3.Controls.Add(Me.optValCnt)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 244)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(222, 100)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Y축 값"
        '
        'cmbValUnit
        '
        Me.cmbValUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValUnit.Enabled = False
        Me.cmbValUnit.FormattingEnabled = True
        Me.cmbValUnit.Items.AddRange(New Object() {"천원", "만원", "십만원", "백만원", "천만원", "억원"})
        Me.cmbValUnit.Location = New System.Drawing.Point(116, 41)
        Me.cmbValUnit.Name = "cmbValUnit"
        Me.cmbValUnit.Size = New System.Drawing.Size(82, 20)
        Me.cmbValUnit.TabIndex = 28
        '
        'optValAvg
        '
        Me.optValAvg.AutoSize = True
        Me.optValAvg.Location = New System.Drawing.Point(10, 64)
        Me.optValAvg.Name = "optValAvg"
        Me.optValAvg.Size = New System.Drawing.Size(99, 16)
        Me.optValAvg.TabIndex = 4
        Me.optValAvg.Text = "평균 구매금액"
        Me.optValAvg.UseVisualStyleBackColor = True
        '
        'optValSum
        '
        Me.optValSum.AutoSize = True
        Me.optValSum.Location = New System.Drawing.Point(10, 42)
        Me.optValSum.Name = "optValSum"
        Me.optValSum.Size = New System.Drawing.Size(87, 16)
        Me.optValSum.TabIndex = 3
        Me.optValSum.Text = "총 구매금액"
        Me.optValSum.UseVisualStyleBackColor = True
        '
        'optValCnt
        '
        Me.optValCnt.AutoSize = True
        Me.optValCnt.Checked = True
        Me.optValCnt.Location = New System.Drawing.Point(10, 20)
        Me.optValCnt.Name = "optValCnt"
        Me.optValCnt.Size = New System.Drawing.Size(47, 16)
        Me.optValCnt.TabIndex = 2
        Me.optValCnt.TabStop = True
        Me.optValCnt.Text = "수량"
        Me.optValCnt.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.fbItemC)
        Me.GroupBox2.Controls.Add(Me.optDeptC)
        Me.GroupBox2.Controls.Add(Me.optZoneC)
        Me.GroupBox2.Controls.Add(Me.optItemC)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(222, 100)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "비교 대상"
        '
        'optDeptC
        '
        Me.optDeptC.AutoSize = True
        Me.optDeptC.Checked = True
        Me.optDeptC.Location = New System.Drawing.Point(10, 73)
        Me.optDeptC.Name = "optDeptC"
        Me.optDeptC.Size = New System.Drawing.Size(59, 16)
        Me.optDeptC.TabIndex = 4
        Me.optDeptC.TabStop = True
        Me.optDeptC.Text = "부서별"
        Me.optDeptC.UseVisualStyleBackColor = True
        '
        'optZoneC
        '
        Me.optZoneC.AutoSize = True
        Me.optZoneC.Location = New System.Drawing.Point(10, 44)
        Me.optZoneC.Name = "optZoneC"
        Me.optZoneC.Size = New System.Drawing.Size(59, 16)
        Me.optZoneC.TabIndex = 3
        Me.optZoneC.Text = "위치별"
        Me.optZoneC.UseVisualStyleBackColor = True
        '
        'optItemC
        '
        Me.optItemC.AutoSize = True
        Me.optItemC.Location = New System.Drawing.Point(10, 17)
        Me.optItemC.Name = "optItemC"
        Me.optItemC.Size = New System.Drawing.Size(59, 16)
        Me.optItemC.TabIndex = 1
        Me.optItemC.Text = "품목별"
        Me.optItemC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optTermX)
        Me.GroupBox1.Controls.Add(Me.fbItemX)
        Me.GroupBox1.Controls.Add(Me.optDeptX)
        Me.GroupBox1.Controls.Add(Me.optZoneX)
        Me.GroupBox1.Controls.Add(Me.optItemX)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 126)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "X축 구분"
        '
        'optTermX
        '
        Me.optTermX.AutoSize = True
        Me.optTermX.Location = New System.Drawing.Point(10, 98)
        Me.optTermX.Name = "optTermX"
        Me.optTermX.Size = New System.Drawing.Size(47, 16)
        Me.optTermX.TabIndex = 31
        Me.optTermX.Text = "기간"
        Me.optTermX.UseVisualStyleBackColor = True
        Me.optTermX.Visible = False
        '
        'optDeptX
        '
        Me.optDeptX.AutoSize = True
        Me.optDeptX.Location = New System.Drawing.Point(10, 75)
        Me.optDeptX.Name = "optDeptX"
        Me.optDeptX.Size = New System.Drawing.Size(47, 16)
        Me.optDeptX.TabIndex = 2
        Me.optDeptX.Tag = ""
        Me.optDeptX.Text = "부서"
        Me.optDeptX.UseVisualStyleBackColor = True
        '
        'optZoneX
        '
        Me.optZoneX.AutoSize = True
        Me.optZoneX.Location = New System.Drawing.Point(10, 48)
        Me.optZoneX.Name = "optZoneX"
        Me.optZoneX.Size = New System.Drawing.Size(47, 16)
        Me.optZoneX.TabIndex = 1
        Me.optZoneX.Tag = ""
        Me.optZoneX.Text = "위치"
        Me.optZoneX.UseVisualStyleBackColor = True
        '
        'optItemX
        '
        Me.optItemX.AutoSize = True
        Me.optItemX.Checked = True
        Me.optItemX.Location = New System.Drawing.Point(10, 20)
        Me.optItemX.Name = "optItemX"
        Me.optItemX.Size = New System.Drawing.Size(47, 16)
        Me.optItemX.TabIndex = 0
        Me.optItemX.TabStop = True
        Me.optItemX.Tag = ""
        Me.optItemX.Text = "품목"
        Me.optItemX.UseVisualStyleBackColor = True
        '
        'fbItemC
        '
        Me.fbItemC.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbItemC.Location = New System.Drawing.Point(75, 72)
        Me.fbItemC.Name = "fbItemC"
        Me.fbItemC.Size = New System.Drawing.Size(141, 22)
        Me.fbItemC.TabEnterKey = False
        Me.fbItemC.TabIndex = 31
        '
        'fbItemX
        '
        Me.fbItemX.AcceptType = ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItemX.Location = New System.Drawing.Point(63, 16)
        Me.fbItemX.Name = "fbItemX"
        Me.fbItemX.Size = New System.Drawing.Size(153, 22)
        Me.fbItemX.TabEnterKey = False
        Me.fbItemX.TabIndex = 27
        '
        'frmAssetGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.zg1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.KeyPreview = True
        Me.Name = "frmAssetGraph"
        Me.Text = "자산 그래프"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents fbItemX As ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optItemX As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optDeptX As System.Windows.Forms.RadioButton
    Friend WithEvents optZoneX As System.Windows.Forms.RadioButton
    Friend WithEvents optTermX As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optDeptC As System.Windows.Forms.RadioButton
    Friend WithEvents optZoneC As System.Windows.Forms.RadioButton
    Friend WithEvents optItemC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optValAvg As System.Windows.Forms.RadioButton
    Friend WithEvents optValSum As System.Windows.Forms.RadioButton
    Friend WithEvents optValCnt As System.Windows.Forms.RadioButton
    Friend WithEvents fbItemC As ucFindBox
    Friend WithEvents cmbGraphType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbValUnit As System.Windows.Forms.ComboBox
End Class
