<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStocktakingMast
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStocktakingMast))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnDataDel = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.dgMast = New mjCtlDataGridView.mjDataGridView()
        Me.m_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_resultm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_resultm_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_zonename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_pda_intime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_pda_outtime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgDetail = New mjCtlDataGridView.mjDataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnQuery_Detail = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFindOP = New System.Windows.Forms.ComboBox()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.cmbFindKey = New System.Windows.Forms.ComboBox()
        Me.btnSameAll = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.d_s_mcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_asetcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_resultd = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.d_usestat = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.d_barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_zonecode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.d_assetname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_modelname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_serialno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_username = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_spec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_buydate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_s_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_ufield8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgDetail, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnClose.Location = New System.Drawing.Point(708, 3)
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
        Me.btnQuery.Location = New System.Drawing.Point(163, 3)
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
        Me.btnExcel.Image = My.Resources.Resources.엑셀
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(629, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnDataDel
        '
        Me.btnDataDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataDel.Image = My.Resources.Resources.삭제
        Me.btnDataDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataDel.Location = New System.Drawing.Point(84, 3)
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
        Me.btnDataAdd.Text = "신규 F2"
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
        Me.dgMast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_code, Me.m_regdate, Me.m_resultm, Me.m_resultm_name, Me.m_itemname, Me.m_zonename, Me.m_deptname, Me.m_offrname, Me.m_pda_intime, Me.m_pda_outtime})
        Me.dgMast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMast.EnableHeadersVisualStyles = False
        Me.dgMast.Location = New System.Drawing.Point(0, 76)
        Me.dgMast.Name = "dgMast"
        Me.dgMast.RowHeadersWidth = 32
        Me.dgMast.RowTemplate.Height = 23
        Me.dgMast.Size = New System.Drawing.Size(272, 586)
        Me.dgMast.TabIndex = 0
        '
        'm_code
        '
        Me.m_code.HeaderText = "코드"
        Me.m_code.Name = "m_code"
        Me.m_code.Visible = False
        Me.m_code.Width = 40
        '
        'm_regdate
        '
        Me.m_regdate.HeaderText = "실사일자"
        Me.m_regdate.Name = "m_regdate"
        Me.m_regdate.Width = 70
        '
        'm_resultm
        '
        Me.m_resultm.HeaderText = "실사결과코드"
        Me.m_resultm.Name = "m_resultm"
        Me.m_resultm.Visible = False
        Me.m_resultm.Width = 60
        '
        'm_resultm_name
        '
        Me.m_resultm_name.HeaderText = "결과"
        Me.m_resultm_name.Name = "m_resultm_name"
        Me.m_resultm_name.Width = 50
        '
        'm_itemname
        '
        Me.m_itemname.HeaderText = "품목"
        Me.m_itemname.Name = "m_itemname"
        Me.m_itemname.Width = 40
        '
        'm_zonename
        '
        Me.m_zonename.HeaderText = "위치"
        Me.m_zonename.Name = "m_zonename"
        Me.m_zonename.Width = 40
        '
        'm_deptname
        '
        Me.m_deptname.HeaderText = "부서"
        Me.m_deptname.Name = "m_deptname"
        Me.m_deptname.Width = 40
        '
        'm_offrname
        '
        Me.m_offrname.HeaderText = "담당자"
        Me.m_offrname.Name = "m_offrname"
        Me.m_offrname.Width = 50
        '
        'm_pda_intime
        '
        Me.m_pda_intime.HeaderText = "PDA가져오기일자"
        Me.m_pda_intime.Name = "m_pda_intime"
        Me.m_pda_intime.ReadOnly = True
        '
        'm_pda_outtime
        '
        Me.m_pda_outtime.HeaderText = "PDA내보내기일자"
        Me.m_pda_outtime.Name = "m_pda_outtime"
        Me.m_pda_outtime.ReadOnly = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgDetail)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1066, 662)
        Me.SplitContainer1.SplitterDistance = 272
        Me.SplitContainer1.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.dtpDate1)
        Me.Panel2.Controls.Add(Me.dtpDate2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 38)
        Me.Panel2.TabIndex = 59
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(0, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "    기간:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDate1
        '
        Me.dtpDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate1.Location = New System.Drawing.Point(50, 7)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.Size = New System.Drawing.Size(97, 21)
        Me.dtpDate1.TabIndex = 48
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(167, 7)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(97, 21)
        Me.dtpDate2.TabIndex = 49
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(151, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "~"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDataAdd)
        Me.Panel1.Controls.Add(Me.btnDataDel)
        Me.Panel1.Controls.Add(Me.btnQuery)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(272, 38)
        Me.Panel1.TabIndex = 58
        '
        'dgDetail
        '
        Me.dgDetail.AllowUserToAddRows = False
        Me.dgDetail.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDetail.ColumnHeadersHeight = 24
        Me.dgDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.d_s_mcode, Me.d_asetcode, Me.d_resultd, Me.d_usestat, Me.d_barcode, Me.d_itemname, Me.d_zonecode, Me.d_assetname, Me.d_modelname, Me.d_serialno, Me.d_deptname, Me.d_username, Me.d_spec, Me.d_buydate, Me.d_buyamount, Me.d_offrname, Me.d_s_bigo, Me.d_ufield1, Me.d_ufield2, Me.d_ufield3, Me.d_ufield4, Me.d_ufield5, Me.d_ufield6, Me.d_ufield7, Me.d_ufield8})
        Me.dgDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetail.EnableHeadersVisualStyles = False
        Me.dgDetail.Location = New System.Drawing.Point(0, 38)
        Me.dgDetail.Name = "dgDetail"
        Me.dgDetail.RowHeadersWidth = 32
        Me.dgDetail.RowTemplate.Height = 23
        Me.dgDetail.Size = New System.Drawing.Size(790, 624)
        Me.dgDetail.TabIndex = 60
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnQuery_Detail)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.cmbFindOP)
        Me.Panel3.Controls.Add(Me.txtFind)
        Me.Panel3.Controls.Add(Me.cmbFindKey)
        Me.Panel3.Controls.Add(Me.btnSameAll)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.btnExcel)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(790, 38)
        Me.Panel3.TabIndex = 58
        '
        'btnQuery_Detail
        '
        Me.btnQuery_Detail.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery_Detail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery_Detail.Image = CType(resources.GetObject("btnQuery_Detail.Image"), System.Drawing.Image)
        Me.btnQuery_Detail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery_Detail.Location = New System.Drawing.Point(546, 3)
        Me.btnQuery_Detail.Name = "btnQuery_Detail"
        Me.btnQuery_Detail.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery_Detail.Size = New System.Drawing.Size(59, 30)
        Me.btnQuery_Detail.TabIndex = 66
        Me.btnQuery_Detail.Text = "조회"
        Me.btnQuery_Detail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery_Detail.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.점_파랑_빅
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(197, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 14)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "     검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbFindOP
        '
        Me.cmbFindOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindOP.DropDownWidth = 42
        Me.cmbFindOP.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbFindOP.FormattingEnabled = True
        Me.cmbFindOP.Location = New System.Drawing.Point(349, 9)
        Me.cmbFindOP.Name = "cmbFindOP"
        Me.cmbFindOP.Size = New System.Drawing.Size(42, 20)
        Me.cmbFindOP.TabIndex = 65
        Me.cmbFindOP.TabStop = False
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(395, 9)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(147, 21)
        Me.txtFind.TabIndex = 62
        '
        'cmbFindKey
        '
        Me.cmbFindKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindKey.FormattingEnabled = True
        Me.cmbFindKey.Location = New System.Drawing.Point(269, 9)
        Me.cmbFindKey.Name = "cmbFindKey"
        Me.cmbFindKey.Size = New System.Drawing.Size(77, 20)
        Me.cmbFindKey.TabIndex = 63
        Me.cmbFindKey.TabStop = False
        '
        'btnSameAll
        '
        Me.btnSameAll.Location = New System.Drawing.Point(3, 3)
        Me.btnSameAll.Name = "btnSameAll"
        Me.btnSameAll.Size = New System.Drawing.Size(105, 30)
        Me.btnSameAll.TabIndex = 60
        Me.btnSameAll.Text = "전체 일치 처리"
        Me.btnSameAll.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Image = My.Resources.Resources.저장
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(114, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 46
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'd_s_mcode
        '
        Me.d_s_mcode.HeaderText = "실사번호"
        Me.d_s_mcode.Name = "d_s_mcode"
        Me.d_s_mcode.ReadOnly = True
        Me.d_s_mcode.Visible = False
        '
        'd_asetcode
        '
        Me.d_asetcode.HeaderText = "자산코드"
        Me.d_asetcode.Name = "d_asetcode"
        Me.d_asetcode.ReadOnly = True
        Me.d_asetcode.Visible = False
        Me.d_asetcode.Width = 40
        '
        'd_resultd
        '
        Me.d_resultd.HeaderText = "실사확인"
        Me.d_resultd.Name = "d_resultd"
        Me.d_resultd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d_resultd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.d_resultd.Width = 70
        '
        'd_usestat
        '
        Me.d_usestat.HeaderText = "사용상태"
        Me.d_usestat.Name = "d_usestat"
        Me.d_usestat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d_usestat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'd_barcode
        '
        Me.d_barcode.HeaderText = "바코드번호"
        Me.d_barcode.Name = "d_barcode"
        '
        'd_itemname
        '
        Me.d_itemname.HeaderText = "품목"
        Me.d_itemname.Name = "d_itemname"
        Me.d_itemname.ReadOnly = True
        '
        'd_zonecode
        '
        Me.d_zonecode.HeaderText = "위치"
        Me.d_zonecode.Name = "d_zonecode"
        Me.d_zonecode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.d_zonecode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'd_assetname
        '
        Me.d_assetname.HeaderText = "자산명"
        Me.d_assetname.Name = "d_assetname"
        Me.d_assetname.ReadOnly = True
        '
        'd_modelname
        '
        Me.d_modelname.HeaderText = "모델명"
        Me.d_modelname.Name = "d_modelname"
        Me.d_modelname.ReadOnly = True
        '
        'd_serialno
        '
        Me.d_serialno.HeaderText = "시리얼"
        Me.d_serialno.Name = "d_serialno"
        '
        'd_deptname
        '
        Me.d_deptname.HeaderText = "부서"
        Me.d_deptname.Name = "d_deptname"
        Me.d_deptname.ReadOnly = True
        '
        'd_username
        '
        Me.d_username.HeaderText = "사용자"
        Me.d_username.Name = "d_username"
        Me.d_username.ReadOnly = True
        '
        'd_spec
        '
        Me.d_spec.HeaderText = "규격"
        Me.d_spec.Name = "d_spec"
        Me.d_spec.ReadOnly = True
        '
        'd_buydate
        '
        Me.d_buydate.HeaderText = "취득일자"
        Me.d_buydate.Name = "d_buydate"
        Me.d_buydate.ReadOnly = True
        '
        'd_buyamount
        '
        DataGridViewCellStyle3.NullValue = Nothing
        Me.d_buyamount.DefaultCellStyle = DataGridViewCellStyle3
        Me.d_buyamount.HeaderText = "취득가액"
        Me.d_buyamount.Name = "d_buyamount"
        Me.d_buyamount.ReadOnly = True
        '
        'd_offrname
        '
        Me.d_offrname.HeaderText = "담당자"
        Me.d_offrname.Name = "d_offrname"
        Me.d_offrname.ReadOnly = True
        '
        'd_s_bigo
        '
        Me.d_s_bigo.HeaderText = "실사메모"
        Me.d_s_bigo.Name = "d_s_bigo"
        '
        'd_ufield1
        '
        Me.d_ufield1.HeaderText = "추가항목1"
        Me.d_ufield1.Name = "d_ufield1"
        Me.d_ufield1.ReadOnly = True
        '
        'd_ufield2
        '
        Me.d_ufield2.HeaderText = "추가항목2"
        Me.d_ufield2.Name = "d_ufield2"
        Me.d_ufield2.ReadOnly = True
        '
        'd_ufield3
        '
        Me.d_ufield3.HeaderText = "추가항목3"
        Me.d_ufield3.Name = "d_ufield3"
        Me.d_ufield3.ReadOnly = True
        '
        'd_ufield4
        '
        Me.d_ufield4.HeaderText = "추가항목4"
        Me.d_ufield4.Name = "d_ufield4"
        Me.d_ufield4.ReadOnly = True
        '
        'd_ufield5
        '
        Me.d_ufield5.HeaderText = "추가항목5"
        Me.d_ufield5.Name = "d_ufield5"
        Me.d_ufield5.ReadOnly = True
        '
        'd_ufield6
        '
        Me.d_ufield6.HeaderText = "추가항목6"
        Me.d_ufield6.Name = "d_ufield6"
        Me.d_ufield6.ReadOnly = True
        '
        'd_ufield7
        '
        Me.d_ufield7.HeaderText = "추가항목7"
        Me.d_ufield7.Name = "d_ufield7"
        Me.d_ufield7.ReadOnly = True
        '
        'd_ufield8
        '
        Me.d_ufield8.HeaderText = "추가항목8"
        Me.d_ufield8.Name = "d_ufield8"
        Me.d_ufield8.ReadOnly = True
        '
        'frmStocktakingMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1066, 662)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmStocktakingMast"
        Me.Text = "재물조사"
        CType(Me.dgMast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents btnDataDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgMast As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgDetail As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnSameAll As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbFindOP As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmbFindKey As System.Windows.Forms.ComboBox
    Friend WithEvents btnQuery_Detail As System.Windows.Forms.Button
    Friend WithEvents m_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_regdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_resultm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_resultm_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_zonename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_pda_intime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_pda_outtime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_s_mcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_asetcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_resultd As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents d_usestat As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents d_barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_zonecode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents d_assetname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_modelname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_serialno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_spec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_s_bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_ufield8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
