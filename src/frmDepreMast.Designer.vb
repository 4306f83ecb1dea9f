<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepreMast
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepreMast))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnLink4 = New System.Windows.Forms.Button()
        Me.btnLink3 = New System.Windows.Forms.Button()
        Me.btnLink2 = New System.Windows.Forms.Button()
        Me.btnLink1 = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnBatch = New System.Windows.Forms.Button()
        Me.cmbDepre = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgList = New mjCtlDataGridView.mjDataGridView()
        Me.dep_skip = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.assetname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.buydate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_code = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.dep_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_type_text = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_last = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dec_round = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rowtag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.fbItem = New AMS.ucFindBox()
        Me.btnReCalc = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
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
        Me.btnClose.Location = New System.Drawing.Point(923, 3)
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
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(334, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnLink4)
        Me.Panel3.Controls.Add(Me.btnLink3)
        Me.Panel3.Controls.Add(Me.btnLink2)
        Me.Panel3.Controls.Add(Me.btnLink1)
        Me.Panel3.Controls.Add(Me.btnExcel)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1005, 38)
        Me.Panel3.TabIndex = 58
        '
        'btnLink4
        '
        Me.btnLink4.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink4.Location = New System.Drawing.Point(308, 3)
        Me.btnLink4.Name = "btnLink4"
        Me.btnLink4.Size = New System.Drawing.Size(103, 30)
        Me.btnLink4.TabIndex = 51
        Me.btnLink4.TabStop = False
        Me.btnLink4.Text = "계정과목 관리"
        Me.btnLink4.UseVisualStyleBackColor = False
        '
        'btnLink3
        '
        Me.btnLink3.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink3.Location = New System.Drawing.Point(206, 3)
        Me.btnLink3.Name = "btnLink3"
        Me.btnLink3.Size = New System.Drawing.Size(103, 30)
        Me.btnLink3.TabIndex = 50
        Me.btnLink3.TabStop = False
        Me.btnLink3.Text = "감가상각 총괄표"
        Me.btnLink3.UseVisualStyleBackColor = False
        '
        'btnLink2
        '
        Me.btnLink2.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink2.Location = New System.Drawing.Point(104, 3)
        Me.btnLink2.Name = "btnLink2"
        Me.btnLink2.Size = New System.Drawing.Size(103, 30)
        Me.btnLink2.TabIndex = 49
        Me.btnLink2.TabStop = False
        Me.btnLink2.Text = "감가상각 명세서"
        Me.btnLink2.UseVisualStyleBackColor = False
        '
        'btnLink1
        '
        Me.btnLink1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLink1.Enabled = False
        Me.btnLink1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink1.Location = New System.Drawing.Point(3, 3)
        Me.btnLink1.Name = "btnLink1"
        Me.btnLink1.Size = New System.Drawing.Size(103, 30)
        Me.btnLink1.TabIndex = 48
        Me.btnLink1.TabStop = False
        Me.btnLink1.Text = "감가상각 관리"
        Me.btnLink1.UseVisualStyleBackColor = False
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(843, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 47
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnBatch
        '
        Me.btnBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBatch.Location = New System.Drawing.Point(923, 3)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(77, 30)
        Me.btnBatch.TabIndex = 61
        Me.btnBatch.Text = "일괄적용"
        Me.btnBatch.UseVisualStyleBackColor = True
        '
        'cmbDepre
        '
        Me.cmbDepre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDepre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepre.FormattingEnabled = True
        Me.cmbDepre.Location = New System.Drawing.Point(784, 9)
        Me.cmbDepre.Name = "cmbDepre"
        Me.cmbDepre.Size = New System.Drawing.Size(133, 20)
        Me.cmbDepre.TabIndex = 61
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = Global.AMS.My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 46
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(100, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgList
        '
        Me.dgList.AllowUserToAddRows = False
        Me.dgList.AllowUserToDeleteRows = False
        Me.dgList.AllowUserToResizeColumns = False
        Me.dgList.AllowUserToResizeRows = False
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
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dep_skip, Me.itemname, Me.assetname, Me.buydate, Me.buyamount, Me.dep_code, Me.dep_type, Me.dep_type_text, Me.dep_years, Me.dep_last, Me.dep_rate, Me.dep_amt, Me.code, Me.dec_round, Me.rowtag})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 76)
        Me.dgList.Name = "dgList"
        Me.dgList.RowHeadersWidth = 32
        Me.dgList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.SaveCustomSetting = False
        Me.dgList.Size = New System.Drawing.Size(1005, 586)
        Me.dgList.TabIndex = 60
        '
        'dep_skip
        '
        Me.dep_skip.FalseValue = "0"
        Me.dep_skip.HeaderText = "상각안함"
        Me.dep_skip.Name = "dep_skip"
        Me.dep_skip.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dep_skip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dep_skip.TrueValue = "1"
        Me.dep_skip.Width = 60
        '
        'itemname
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.itemname.DefaultCellStyle = DataGridViewCellStyle6
        Me.itemname.HeaderText = "품목명"
        Me.itemname.Name = "itemname"
        Me.itemname.ReadOnly = True
        '
        'assetname
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.assetname.DefaultCellStyle = DataGridViewCellStyle2
        Me.assetname.HeaderText = "자산명"
        Me.assetname.Name = "assetname"
        Me.assetname.ReadOnly = True
        '
        'buydate
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.buydate.DefaultCellStyle = DataGridViewCellStyle3
        Me.buydate.HeaderText = "취득일자"
        Me.buydate.Name = "buydate"
        Me.buydate.ReadOnly = True
        '
        'buyamount
        '
        Me.buyamount.HeaderText = "취득가액"
        Me.buyamount.Name = "buyamount"
        '
        'dep_code
        '
        Me.dep_code.HeaderText = "계정과목"
        Me.dep_code.Name = "dep_code"
        Me.dep_code.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dep_code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dep_type
        '
        Me.dep_type.HeaderText = "감가상각법코드"
        Me.dep_type.Name = "dep_type"
        Me.dep_type.ReadOnly = True
        Me.dep_type.Visible = False
        '
        'dep_type_text
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dep_type_text.DefaultCellStyle = DataGridViewCellStyle4
        Me.dep_type_text.HeaderText = "감가상각법"
        Me.dep_type_text.Name = "dep_type_text"
        Me.dep_type_text.ReadOnly = True
        '
        'dep_years
        '
        Me.dep_years.HeaderText = "내용연수"
        Me.dep_years.Name = "dep_years"
        '
        'dep_last
        '
        Me.dep_last.HeaderText = "잔존가액"
        Me.dep_last.Name = "dep_last"
        '
        'dep_rate
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dep_rate.DefaultCellStyle = DataGridViewCellStyle5
        Me.dep_rate.HeaderText = "상각율"
        Me.dep_rate.Name = "dep_rate"
        Me.dep_rate.ReadOnly = True
        '
        'dep_amt
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dep_amt.DefaultCellStyle = DataGridViewCellStyle7
        Me.dep_amt.HeaderText = "상각비"
        Me.dep_amt.Name = "dep_amt"
        Me.dep_amt.ReadOnly = True
        '
        'code
        '
        Me.code.HeaderText = "자산코드"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        Me.code.Visible = False
        '
        'dec_round
        '
        Me.dec_round.HeaderText = "roundtype"
        Me.dec_round.Name = "dec_round"
        Me.dec_round.ReadOnly = True
        Me.dec_round.Visible = False
        '
        'rowtag
        '
        Me.rowtag.HeaderText = "rowtag"
        Me.rowtag.Name = "rowtag"
        Me.rowtag.ReadOnly = True
        Me.rowtag.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnReCalc)
        Me.Panel1.Controls.Add(Me.btnBatch)
        Me.Panel1.Controls.Add(Me.fbItem)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.cmbDepre)
        Me.Panel1.Controls.Add(Me.btnQuery)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1005, 38)
        Me.Panel1.TabIndex = 61
        '
        'fbItem
        '
        Me.fbItem.AcceptType = AMS.ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(155, 7)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(154, 22)
        Me.fbItem.TabEnterKey = False
        Me.fbItem.TabIndex = 27
        '
        'btnReCalc
        '
        Me.btnReCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReCalc.Location = New System.Drawing.Point(701, 3)
        Me.btnReCalc.Name = "btnReCalc"
        Me.btnReCalc.Size = New System.Drawing.Size(77, 30)
        Me.btnReCalc.TabIndex = 62
        Me.btnReCalc.Text = "재계산"
        Me.btnReCalc.UseVisualStyleBackColor = True
        '
        'frmDepreMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.KeyPreview = True
        Me.Name = "frmDepreMast"
        Me.Text = "감가상각 관리"
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents fbItem As AMS.ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnBatch As System.Windows.Forms.Button
    Friend WithEvents cmbDepre As System.Windows.Forms.ComboBox
    Friend WithEvents dep_skip As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents assetname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_code As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents dep_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_type_text As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_last As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_amt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dec_round As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rowtag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLink4 As System.Windows.Forms.Button
    Friend WithEvents btnLink3 As System.Windows.Forms.Button
    Friend WithEvents btnLink2 As System.Windows.Forms.Button
    Friend WithEvents btnLink1 As System.Windows.Forms.Button
    Friend WithEvents btnReCalc As System.Windows.Forms.Button
End Class
