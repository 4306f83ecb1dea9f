<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAuthMast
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.btnDataDel = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.dgMast = New mjCtlDataGridView.mjDataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDataEdit = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkAllAllow = New System.Windows.Forms.CheckBox()
        Me.dgDetail2 = New mjCtlDataGridView.mjDataGridView()
        Me.d2_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d2_cdname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d2_allow = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.d2_rowtag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkAllWrite = New System.Windows.Forms.CheckBox()
        Me.chkAllRead = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgDetail1 = New mjCtlDataGridView.mjDataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.m_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_cdname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_divname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_cdname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_readauth = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.d_writeauth = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.d_rowtag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgDetail2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDetail1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(597, 3)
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
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = My.Resources.Resources.조회
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(240, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'btnDataDel
        '
        Me.btnDataDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataDel.Image = My.Resources.Resources.삭제
        Me.btnDataDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataDel.Location = New System.Drawing.Point(158, 3)
        Me.btnDataDel.Name = "btnDataDel"
        Me.btnDataDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataDel.Size = New System.Drawing.Size(77, 30)
        Me.btnDataDel.TabIndex = 7
        Me.btnDataDel.Text = "삭제 F4"
        Me.btnDataDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataDel.UseVisualStyleBackColor = True
        '
        'btnDataAdd
        '
        Me.btnDataAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDataAdd.Image = My.Resources.Resources.추가
        Me.btnDataAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataAdd.Location = New System.Drawing.Point(5, 3)
        Me.btnDataAdd.Name = "btnDataAdd"
        Me.btnDataAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataAdd.TabIndex = 5
        Me.btnDataAdd.Text = "추가 F2"
        Me.btnDataAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataAdd.UseVisualStyleBackColor = True
        '
        'dgMast
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMast.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMast.ColumnHeadersHeight = 24
        Me.dgMast.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_code, Me.m_cdname, Me.m_bigo})
        Me.dgMast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMast.EnableHeadersVisualStyles = False
        Me.dgMast.Location = New System.Drawing.Point(0, 38)
        Me.dgMast.Name = "dgMast"
        Me.dgMast.RowHeadersWidth = 32
        Me.dgMast.RowTemplate.Height = 23
        Me.dgMast.Size = New System.Drawing.Size(322, 624)
        Me.dgMast.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgMast)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1005, 662)
        Me.SplitContainer1.SplitterDistance = 322
        Me.SplitContainer1.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDataEdit)
        Me.Panel1.Controls.Add(Me.btnDataAdd)
        Me.Panel1.Controls.Add(Me.btnDataDel)
        Me.Panel1.Controls.Add(Me.btnQuery)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 38)
        Me.Panel1.TabIndex = 58
        '
        'btnDataEdit
        '
        Me.btnDataEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataEdit.Image = My.Resources.Resources.수정
        Me.btnDataEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataEdit.Location = New System.Drawing.Point(82, 3)
        Me.btnDataEdit.Name = "btnDataEdit"
        Me.btnDataEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataEdit.TabIndex = 8
        Me.btnDataEdit.Text = "수정 F3"
        Me.btnDataEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataEdit.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkAllAllow)
        Me.Panel2.Controls.Add(Me.dgDetail2)
        Me.Panel2.Controls.Add(Me.chkAllWrite)
        Me.Panel2.Controls.Add(Me.chkAllRead)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.dgDetail1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(679, 624)
        Me.Panel2.TabIndex = 62
        '
        'chkAllAllow
        '
        Me.chkAllAllow.AutoSize = True
        Me.chkAllAllow.Location = New System.Drawing.Point(606, 11)
        Me.chkAllAllow.Name = "chkAllAllow"
        Me.chkAllAllow.Size = New System.Drawing.Size(46, 16)
        Me.chkAllAllow.TabIndex = 66
        Me.chkAllAllow.Text = "ALL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkAllAllow.UseVisualStyleBackColor = True
        '
        'dgDetail2
        '
        Me.dgDetail2.AllowUserToAddRows = False
        Me.dgDetail2.AllowUserToDeleteRows = False
        Me.dgDetail2.AllowUserToResizeColumns = False
        Me.dgDetail2.AllowUserToResizeRows = False
        Me.dgDetail2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetail2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDetail2.ColumnHeadersHeight = 24
        Me.dgDetail2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDetail2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.d2_code, Me.d2_cdname, Me.d2_allow, Me.d2_rowtag})
        Me.dgDetail2.EnableHeadersVisualStyles = False
        Me.dgDetail2.Location = New System.Drawing.Point(392, 28)
        Me.dgDetail2.Name = "dgDetail2"
        Me.dgDetail2.RowHeadersWidth = 32
        Me.dgDetail2.RowTemplate.Height = 23
        Me.dgDetail2.SaveCustomSetting = False
        Me.dgDetail2.Size = New System.Drawing.Size(278, 591)
        Me.dgDetail2.TabIndex = 65
        '
        'd2_code
        '
        Me.d2_code.HeaderText = "코드"
        Me.d2_code.Name = "d2_code"
        Me.d2_code.ReadOnly = True
        Me.d2_code.Visible = False
        '
        'd2_cdname
        '
        Me.d2_cdname.HeaderText = "권한명칭"
        Me.d2_cdname.Name = "d2_cdname"
        Me.d2_cdname.Width = 180
        '
        'd2_allow
        '
        Me.d2_allow.FalseValue = "0"
        Me.d2_allow.HeaderText = "허용"
        Me.d2_allow.Name = "d2_allow"
        Me.d2_allow.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d2_allow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.d2_allow.TrueValue = "1"
        Me.d2_allow.Width = 40
        '
        'd2_rowtag
        '
        Me.d2_rowtag.HeaderText = "rowtag"
        Me.d2_rowtag.Name = "d2_rowtag"
        Me.d2_rowtag.ReadOnly = True
        Me.d2_rowtag.Visible = False
        '
        'chkAllWrite
        '
        Me.chkAllWrite.AutoSize = True
        Me.chkAllWrite.Location = New System.Drawing.Point(306, 11)
        Me.chkAllWrite.Name = "chkAllWrite"
        Me.chkAllWrite.Size = New System.Drawing.Size(46, 16)
        Me.chkAllWrite.TabIndex = 64
        Me.chkAllWrite.Text = "ALL"
        Me.chkAllWrite.UseVisualStyleBackColor = True
        '
        'chkAllRead
        '
        Me.chkAllRead.AutoSize = True
        Me.chkAllRead.Location = New System.Drawing.Point(245, 11)
        Me.chkAllRead.Name = "chkAllRead"
        Me.chkAllRead.Size = New System.Drawing.Size(46, 16)
        Me.chkAllRead.TabIndex = 63
        Me.chkAllRead.Text = "ALL"
        Me.chkAllRead.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Image = My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(393, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "   기타 권한"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(4, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "   화면별 권한"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgDetail1
        '
        Me.dgDetail1.AllowUserToAddRows = False
        Me.dgDetail1.AllowUserToDeleteRows = False
        Me.dgDetail1.AllowUserToResizeColumns = False
        Me.dgDetail1.AllowUserToResizeRows = False
        Me.dgDetail1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetail1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgDetail1.ColumnHeadersHeight = 24
        Me.dgDetail1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDetail1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.d_code, Me.d_divname, Me.d_cdname, Me.d_readauth, Me.d_writeauth, Me.d_rowtag})
        Me.dgDetail1.EnableHeadersVisualStyles = False
        Me.dgDetail1.Location = New System.Drawing.Point(6, 28)
        Me.dgDetail1.Name = "dgDetail1"
        Me.dgDetail1.RowHeadersWidth = 32
        Me.dgDetail1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgDetail1.RowTemplate.Height = 23
        Me.dgDetail1.SaveCustomSetting = False
        Me.dgDetail1.Size = New System.Drawing.Size(375, 591)
        Me.dgDetail1.TabIndex = 60
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(679, 38)
        Me.Panel3.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(89, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "※ 권한변경 사항은 재로그인 후 적용됩니다."
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(6, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 46
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'm_code
        '
        Me.m_code.HeaderText = "권한코드"
        Me.m_code.Name = "m_code"
        Me.m_code.Width = 60
        '
        'm_cdname
        '
        Me.m_cdname.HeaderText = "권한명칭"
        Me.m_cdname.Name = "m_cdname"
        '
        'm_bigo
        '
        Me.m_bigo.HeaderText = "메모"
        Me.m_bigo.Name = "m_bigo"
        '
        'd_code
        '
        Me.d_code.HeaderText = "코드"
        Me.d_code.Name = "d_code"
        Me.d_code.ReadOnly = True
        Me.d_code.Visible = False
        '
        'd_divname
        '
        Me.d_divname.HeaderText = "구분"
        Me.d_divname.Name = "d_divname"
        Me.d_divname.ReadOnly = True
        Me.d_divname.Width = 60
        '
        'd_cdname
        '
        Me.d_cdname.HeaderText = "화면명칭"
        Me.d_cdname.Name = "d_cdname"
        Me.d_cdname.ReadOnly = True
        Me.d_cdname.Width = 140
        '
        'd_readauth
        '
        Me.d_readauth.FalseValue = "0"
        Me.d_readauth.HeaderText = "열기권한"
        Me.d_readauth.Name = "d_readauth"
        Me.d_readauth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d_readauth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.d_readauth.TrueValue = "1"
        Me.d_readauth.Width = 60
        '
        'd_writeauth
        '
        Me.d_writeauth.FalseValue = "0"
        Me.d_writeauth.HeaderText = "쓰기권한"
        Me.d_writeauth.Name = "d_writeauth"
        Me.d_writeauth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d_writeauth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.d_writeauth.TrueValue = "1"
        Me.d_writeauth.Width = 60
        '
        'd_rowtag
        '
        Me.d_rowtag.HeaderText = "rowtag"
        Me.d_rowtag.Name = "d_rowtag"
        Me.d_rowtag.ReadOnly = True
        Me.d_rowtag.Visible = False
        '
        'frmAuthMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmAuthMast"
        Me.Text = "사용권한"
        CType(Me.dgMast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgDetail2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDetail1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents btnDataDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgMast As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgDetail1 As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDataEdit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkAllWrite As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllRead As System.Windows.Forms.CheckBox
    Friend WithEvents dgDetail2 As mjCtlDataGridView.mjDataGridView
    Friend WithEvents chkAllAllow As System.Windows.Forms.CheckBox
    Friend WithEvents d2_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d2_cdname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d2_allow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents d2_rowtag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_cdname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_divname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_cdname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_readauth As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents d_writeauth As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents d_rowtag As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
