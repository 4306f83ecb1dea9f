<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepreRpt20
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepreRpt20))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.dgList = New mjCtlDataGridView.mjDataGridView()
        Me.dep_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_type_text = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_base = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_in = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_tot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_jangbu_base = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dep_jangbu_tot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnLink4 = New System.Windows.Forms.Button()
        Me.btnLink3 = New System.Windows.Forms.Button()
        Me.btnLink2 = New System.Windows.Forms.Button()
        Me.btnLink1 = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.lblDateDesc = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl = New System.Windows.Forms.Label()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.cmbYear = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fbItem = New AMS.ucFindBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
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
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(923, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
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
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dep_code, Me.dep_name, Me.dep_type, Me.dep_type_text, Me.dep_base, Me.dep_in, Me.dep_tot, Me.dep_jangbu_base, Me.dep_jangbu_tot})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 76)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(1005, 586)
        Me.dgList.TabIndex = 60
        '
        'dep_code
        '
        Me.dep_code.HeaderText = "계정코드"
        Me.dep_code.Name = "dep_code"
        '
        'dep_name
        '
        Me.dep_name.HeaderText = "계정과목"
        Me.dep_name.Name = "dep_name"
        '
        'dep_type
        '
        Me.dep_type.HeaderText = "상각법코드"
        Me.dep_type.Name = "dep_type"
        Me.dep_type.Visible = False
        '
        'dep_type_text
        '
        Me.dep_type_text.HeaderText = "상각법"
        Me.dep_type_text.Name = "dep_type_text"
        '
        'dep_base
        '
        Me.dep_base.HeaderText = "기초상각누계"
        Me.dep_base.Name = "dep_base"
        '
        'dep_in
        '
        Me.dep_in.HeaderText = "당기상각액"
        Me.dep_in.Name = "dep_in"
        '
        'dep_tot
        '
        Me.dep_tot.HeaderText = "기말상각누계"
        Me.dep_tot.Name = "dep_tot"
        '
        'dep_jangbu_base
        '
        Me.dep_jangbu_base.HeaderText = "기초장부가액"
        Me.dep_jangbu_base.Name = "dep_jangbu_base"
        '
        'dep_jangbu_tot
        '
        Me.dep_jangbu_tot.HeaderText = "기말장부가액"
        Me.dep_jangbu_tot.Name = "dep_jangbu_tot"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(0, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnLink4.TabIndex = 17
        Me.btnLink4.TabStop = False
        Me.btnLink4.Text = "계정과목 관리"
        Me.btnLink4.UseVisualStyleBackColor = False
        '
        'btnLink3
        '
        Me.btnLink3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLink3.Enabled = False
        Me.btnLink3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink3.Location = New System.Drawing.Point(206, 3)
        Me.btnLink3.Name = "btnLink3"
        Me.btnLink3.Size = New System.Drawing.Size(103, 30)
        Me.btnLink3.TabIndex = 16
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
        Me.btnLink2.TabIndex = 15
        Me.btnLink2.TabStop = False
        Me.btnLink2.Text = "감가상각 명세서"
        Me.btnLink2.UseVisualStyleBackColor = False
        '
        'btnLink1
        '
        Me.btnLink1.BackColor = System.Drawing.SystemColors.Control
        Me.btnLink1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink1.Location = New System.Drawing.Point(3, 3)
        Me.btnLink1.Name = "btnLink1"
        Me.btnLink1.Size = New System.Drawing.Size(103, 30)
        Me.btnLink1.TabIndex = 14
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
        Me.btnExcel.Location = New System.Drawing.Point(843, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 10
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'lblDateDesc
        '
        Me.lblDateDesc.AutoSize = True
        Me.lblDateDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblDateDesc.ForeColor = System.Drawing.Color.Black
        Me.lblDateDesc.Location = New System.Drawing.Point(519, 14)
        Me.lblDateDesc.Name = "lblDateDesc"
        Me.lblDateDesc.Size = New System.Drawing.Size(176, 12)
        Me.lblDateDesc.TabIndex = 65
        Me.lblDateDesc.Text = "(0000년 00월 00일 ~ 00월 00일)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(496, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "월"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.BackColor = System.Drawing.Color.Transparent
        Me.lbl.ForeColor = System.Drawing.Color.Black
        Me.lbl.Location = New System.Drawing.Point(427, 14)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(17, 12)
        Me.lbl.TabIndex = 63
        Me.lbl.Text = "년"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbMonth.Location = New System.Drawing.Point(450, 11)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(40, 20)
        Me.cmbMonth.TabIndex = 62
        '
        'cmbYear
        '
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.Location = New System.Drawing.Point(368, 11)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(53, 20)
        Me.cmbYear.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(289, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "    기준년월:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbItem
        '
        Me.fbItem.AcceptType = AMS.ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(50, 9)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(191, 22)
        Me.fbItem.TabEnterKey = False
        Me.fbItem.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblDateDesc)
        Me.Panel1.Controls.Add(Me.fbItem)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnQuery)
        Me.Panel1.Controls.Add(Me.lbl)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbMonth)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbYear)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1005, 38)
        Me.Panel1.TabIndex = 61
        '
        'frmDepreRpt20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.KeyPreview = True
        Me.Name = "frmDepreRpt20"
        Me.Text = "감가상각 총괄표"
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents fbItem As AMS.ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDateDesc As System.Windows.Forms.Label
    Friend WithEvents dep_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_type_text As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_base As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_in As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_jangbu_base As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dep_jangbu_tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLink4 As System.Windows.Forms.Button
    Friend WithEvents btnLink3 As System.Windows.Forms.Button
    Friend WithEvents btnLink2 As System.Windows.Forms.Button
    Friend WithEvents btnLink1 As System.Windows.Forms.Button
End Class
