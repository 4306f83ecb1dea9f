<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSel))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.btnShowFindFld = New System.Windows.Forms.Button()
        Me.btnDataEdit = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.dgList = New mjCtlDataGridView.mjDataGridView()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.username = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loginid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.depname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jobclass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telno1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hpno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTop.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(4, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "    검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(76, 9)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(137, 21)
        Me.txtFind.TabIndex = 0
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlTop.BackgroundImage = My.Resources.Resources.탭배경
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop.Controls.Add(Me.btnShowFindFld)
        Me.pnlTop.Controls.Add(Me.btnDataEdit)
        Me.pnlTop.Controls.Add(Me.btnDataAdd)
        Me.pnlTop.Controls.Add(Me.Label6)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.txtFind)
        Me.pnlTop.Controls.Add(Me.btnSelect)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(625, 38)
        Me.pnlTop.TabIndex = 1
        '
        'btnShowFindFld
        '
        Me.btnShowFindFld.Location = New System.Drawing.Point(213, 9)
        Me.btnShowFindFld.Name = "btnShowFindFld"
        Me.btnShowFindFld.Size = New System.Drawing.Size(28, 21)
        Me.btnShowFindFld.TabIndex = 2
        Me.btnShowFindFld.Text = "..."
        Me.btnShowFindFld.UseVisualStyleBackColor = True
        '
        'btnDataEdit
        '
        Me.btnDataEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataEdit.Image = My.Resources.Resources.수정
        Me.btnDataEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataEdit.Location = New System.Drawing.Point(465, 3)
        Me.btnDataEdit.Name = "btnDataEdit"
        Me.btnDataEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataEdit.TabIndex = 12
        Me.btnDataEdit.Text = "수정 F3"
        Me.btnDataEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataEdit.UseVisualStyleBackColor = True
        '
        'btnDataAdd
        '
        Me.btnDataAdd.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDataAdd.Image = My.Resources.Resources.추가
        Me.btnDataAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataAdd.Location = New System.Drawing.Point(386, 3)
        Me.btnDataAdd.Name = "btnDataAdd"
        Me.btnDataAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataAdd.TabIndex = 11
        Me.btnDataAdd.Text = "추가 F2"
        Me.btnDataAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataAdd.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(543, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(303, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSelect.Size = New System.Drawing.Size(77, 30)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "선택(&S)"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'dgList
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgList.ColumnHeadersHeight = 24
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.username, Me.loginid, Me.depname, Me.jobclass, Me.telno1, Me.hpno, Me.email, Me.bigo})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 38)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(625, 587)
        Me.dgList.TabIndex = 0
        '
        'code
        '
        Me.code.HeaderText = "코드"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'username
        '
        Me.username.HeaderText = "사원명"
        Me.username.Name = "username"
        '
        'loginid
        '
        Me.loginid.HeaderText = "로그인 ID"
        Me.loginid.Name = "loginid"
        '
        'depname
        '
        Me.depname.HeaderText = "부서"
        Me.depname.Name = "depname"
        '
        'jobclass
        '
        Me.jobclass.HeaderText = "직급"
        Me.jobclass.Name = "jobclass"
        '
        'telno1
        '
        Me.telno1.HeaderText = "전화번호"
        Me.telno1.Name = "telno1"
        '
        'hpno
        '
        Me.hpno.HeaderText = "휴대폰번호"
        Me.hpno.Name = "hpno"
        '
        'email
        '
        Me.email.HeaderText = "이메일"
        Me.email.Name = "email"
        '
        'bigo
        '
        Me.bigo.HeaderText = "메모"
        Me.bigo.Name = "bigo"
        '
        'frmUserSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(625, 625)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.pnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserSel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사원 검색"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnDataEdit As System.Windows.Forms.Button
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents btnShowFindFld As System.Windows.Forms.Button
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loginid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents depname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jobclass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bigo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
