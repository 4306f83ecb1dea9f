<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepreCodeMast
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepreCodeMast))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlTop1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFindOP = New System.Windows.Forms.ComboBox()
        Me.cmbFindKey = New System.Windows.Forms.ComboBox()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnDataDel = New System.Windows.Forms.Button()
        Me.btnDataEdit = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.dgList = New mjCtlDataGridView.mjDataGridView()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_type_text = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dec_round = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dec_round_text = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnLink1 = New System.Windows.Forms.Button()
        Me.btnLink2 = New System.Windows.Forms.Button()
        Me.btnLink3 = New System.Windows.Forms.Button()
        Me.btnLink4 = New System.Windows.Forms.Button()
        Me.pnlTop1.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(855, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.BackgroundImage = CType(resources.GetObject("pnlTop1.BackgroundImage"), System.Drawing.Image)
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.btnExcel)
        Me.pnlTop1.Controls.Add(Me.btnLink4)
        Me.pnlTop1.Controls.Add(Me.btnLink3)
        Me.pnlTop1.Controls.Add(Me.btnDataDel)
        Me.pnlTop1.Controls.Add(Me.btnLink2)
        Me.pnlTop1.Controls.Add(Me.btnLink1)
        Me.pnlTop1.Controls.Add(Me.btnDataEdit)
        Me.pnlTop1.Controls.Add(Me.btnClose)
        Me.pnlTop1.Controls.Add(Me.btnDataAdd)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(937, 38)
        Me.pnlTop1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(3, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "    검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbFindOP
        '
        Me.cmbFindOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindOP.DropDownWidth = 42
        Me.cmbFindOP.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbFindOP.FormattingEnabled = True
        Me.cmbFindOP.Location = New System.Drawing.Point(155, 8)
        Me.cmbFindOP.Name = "cmbFindOP"
        Me.cmbFindOP.Size = New System.Drawing.Size(42, 20)
        Me.cmbFindOP.TabIndex = 4
        Me.cmbFindOP.TabStop = False
        '
        'cmbFindKey
        '
        Me.cmbFindKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindKey.FormattingEnabled = True
        Me.cmbFindKey.Location = New System.Drawing.Point(75, 8)
        Me.cmbFindKey.Name = "cmbFindKey"
        Me.cmbFindKey.Size = New System.Drawing.Size(77, 20)
        Me.cmbFindKey.TabIndex = 3
        Me.cmbFindKey.TabStop = False
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(309, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(775, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(203, 8)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(100, 21)
        Me.txtFind.TabIndex = 2
        '
        'btnDataDel
        '
        Me.btnDataDel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataDel.Image = My.Resources.Resources.삭제
        Me.btnDataDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataDel.Location = New System.Drawing.Point(695, 4)
        Me.btnDataDel.Name = "btnDataDel"
        Me.btnDataDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataDel.Size = New System.Drawing.Size(77, 30)
        Me.btnDataDel.TabIndex = 7
        Me.btnDataDel.Text = "삭제 F4"
        Me.btnDataDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataDel.UseVisualStyleBackColor = True
        '
        'btnDataEdit
        '
        Me.btnDataEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataEdit.Image = My.Resources.Resources.수정
        Me.btnDataEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataEdit.Location = New System.Drawing.Point(616, 4)
        Me.btnDataEdit.Name = "btnDataEdit"
        Me.btnDataEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataEdit.TabIndex = 6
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
        Me.btnDataAdd.Location = New System.Drawing.Point(537, 4)
        Me.btnDataAdd.Name = "btnDataAdd"
        Me.btnDataAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataAdd.TabIndex = 5
        Me.btnDataAdd.Text = "추가 F2"
        Me.btnDataAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataAdd.UseVisualStyleBackColor = True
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
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.cdname, Me.dep_type, Me.dep_type_text, Me.dep_years, Me.dec_round, Me.dec_round_text, Me.bigo})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 76)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(937, 586)
        Me.dgList.TabIndex = 0
        '
        'code
        '
        Me.code.HeaderText = "코드"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'cdname
        '
        Me.cdname.HeaderText = "계정과목명"
        Me.cdname.Name = "cdname"
        Me.cdname.Width = 200
        '
        'dep_type
        '
        Me.dep_type.HeaderText = "감가상각코드"
        Me.dep_type.Name = "dep_type"
        Me.dep_type.Visible = False
        '
        'dep_type_text
        '
        Me.dep_type_text.HeaderText = "감가상각법"
        Me.dep_type_text.Name = "dep_type_text"
        Me.dep_type_text.Width = 80
        '
        'dep_years
        '
        Me.dep_years.HeaderText = "내용연수"
        Me.dep_years.Name = "dep_years"
        '
        'dec_round
        '
        Me.dec_round.HeaderText = "소수점코드"
        Me.dec_round.Name = "dec_round"
        Me.dec_round.Visible = False
        '
        'dec_round_text
        '
        Me.dec_round_text.HeaderText = "소수점"
        Me.dec_round_text.Name = "dec_round_text"
        Me.dec_round_text.Width = 80
        '
        'bigo
        '
        Me.bigo.HeaderText = "비고"
        Me.bigo.Name = "bigo"
        Me.bigo.Width = 180
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.btnQuery)
        Me.Panel1.Controls.Add(Me.cmbFindOP)
        Me.Panel1.Controls.Add(Me.txtFind)
        Me.Panel1.Controls.Add(Me.cmbFindKey)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 38)
        Me.Panel1.TabIndex = 59
        '
        'btnLink1
        '
        Me.btnLink1.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink1.Location = New System.Drawing.Point(4, 4)
        Me.btnLink1.Name = "btnLink1"
        Me.btnLink1.Size = New System.Drawing.Size(103, 30)
        Me.btnLink1.TabIndex = 10
        Me.btnLink1.TabStop = False
        Me.btnLink1.Text = "감가상각 관리"
        Me.btnLink1.UseVisualStyleBackColor = False
        '
        'btnLink2
        '
        Me.btnLink2.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink2.Location = New System.Drawing.Point(105, 4)
        Me.btnLink2.Name = "btnLink2"
        Me.btnLink2.Size = New System.Drawing.Size(103, 30)
        Me.btnLink2.TabIndex = 11
        Me.btnLink2.TabStop = False
        Me.btnLink2.Text = "감가상각 명세서"
        Me.btnLink2.UseVisualStyleBackColor = False
        '
        'btnLink3
        '
        Me.btnLink3.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink3.Location = New System.Drawing.Point(207, 4)
        Me.btnLink3.Name = "btnLink3"
        Me.btnLink3.Size = New System.Drawing.Size(103, 30)
        Me.btnLink3.TabIndex = 12
        Me.btnLink3.TabStop = False
        Me.btnLink3.Text = "감가상각 총괄표"
        Me.btnLink3.UseVisualStyleBackColor = False
        '
        'btnLink4
        '
        Me.btnLink4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLink4.Enabled = False
        Me.btnLink4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink4.Location = New System.Drawing.Point(309, 4)
        Me.btnLink4.Name = "btnLink4"
        Me.btnLink4.Size = New System.Drawing.Size(103, 30)
        Me.btnLink4.TabIndex = 13
        Me.btnLink4.TabStop = False
        Me.btnLink4.Text = "계정과목 관리"
        Me.btnLink4.UseVisualStyleBackColor = False
        '
        'frmDepreCodeMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(937, 662)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTop1)
        Me.KeyPreview = True
        Me.Name = "frmDepreCodeMast"
        Me.Text = "감가상각 계정과목 관리"
        Me.pnlTop1.ResumeLayout(False)
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents btnDataEdit As System.Windows.Forms.Button
    Friend WithEvents btnDataDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents cmbFindKey As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFindOP As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cdname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_type_text As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dec_round As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dec_round_text As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLink4 As System.Windows.Forms.Button
    Friend WithEvents btnLink3 As System.Windows.Forms.Button
    Friend WithEvents btnLink2 As System.Windows.Forms.Button
    Friend WithEvents btnLink1 As System.Windows.Forms.Button
End Class
