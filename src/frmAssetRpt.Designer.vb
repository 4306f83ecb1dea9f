Partial Class frmAssetRpt
    Inherits System.Windows.Forms.Form

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '  Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '  코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssetRpt))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlTop1 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkHideEndData = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBarcode = New mjCtlTextBox.mjTextBox
        Me.cmbFindOP = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbAssetStat = New System.Windows.Forms.ComboBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmbFindKey = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpBuyDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpBuyDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkBuyTerm = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnQuery = New System.Windows.Forms.Button
        Me.btnExcel = New System.Windows.Forms.Button
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgHistory = New mjCtlDataGridView.mjDataGridView
        Me.h_h_frstdttm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_h_histtype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_h_valold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_h_valnew = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_h_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpHistDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpHistDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkHistTerm = New System.Windows.Forms.CheckBox
        Me.cmbHistoryType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgRepair = New mjCtlDataGridView.mjDataGridView
        Me.r_r_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_regbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_enddate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_endbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_r_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbRepairBigo = New System.Windows.Forms.ComboBox
        Me.cmbRepairTerm = New System.Windows.Forms.ComboBox
        Me.txtRepairFind = New mjCtlTextBox.mjTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpRepairDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpRepairDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkRepairTerm = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.dgLend = New mjCtlDataGridView.mjDataGridView
        Me.l_l_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_regbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_enddate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_endbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_l_reguname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbLendBigo = New System.Windows.Forms.ComboBox
        Me.cmbLendTerm = New System.Windows.Forms.ComboBox
        Me.txtLendFind = New mjCtlTextBox.mjTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.dtpLendDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpLendDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkLendTerm = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.dgMemo = New mjCtlDataGridView.mjDataGridView
        Me.m_m_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_m_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_m_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtMemoFind = New mjCtlTextBox.mjTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpMemoDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpMemoDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkMemoTerm = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.fbHistUser = New ucFindBox
        Me.fbRepairCust = New ucFindBox
        Me.fbRepairUser = New ucFindBox
        Me.fbLendCust = New ucFindBox
        Me.fbLendUser = New ucFindBox
        Me.fbMemoUser = New ucFindBox
        Me.fbCust = New ucFindBox
        Me.fbUser = New ucFindBox
        Me.fbOffr = New ucFindBox
        Me.fbDept = New ucFindBox
        Me.fbZone = New ucFindBox
        Me.fbItem = New ucFindBox
        Me.pnlTop1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgLend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.dgMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.Panel1)
        Me.pnlTop1.Controls.Add(Me.btnQuery)
        Me.pnlTop1.Controls.Add(Me.btnExcel)
        Me.pnlTop1.Controls.Add(Me.btnClose)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(1005, 100)
        Me.pnlTop1.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkHideEndData)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtBarcode)
        Me.Panel1.Controls.Add(Me.cmbFindOP)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cmbAssetStat)
        Me.Panel1.Controls.Add(Me.txtFind)
        Me.Panel1.Controls.Add(Me.cmbFindKey)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.fbCust)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.fbUser)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.fbOffr)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.dtpBuyDate2)
        Me.Panel1.Controls.Add(Me.dtpBuyDate1)
        Me.Panel1.Controls.Add(Me.chkBuyTerm)
        Me.Panel1.Controls.Add(Me.fbDept)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.fbZone)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.fbItem)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 93)
        Me.Panel1.TabIndex = 59
        '
        'chkHideEndData
        '
        Me.chkHideEndData.AutoSize = True
        Me.chkHideEndData.Checked = True
        Me.chkHideEndData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideEndData.Location = New System.Drawing.Point(771, 7)
        Me.chkHideEndData.Name = "chkHideEndData"
        Me.chkHideEndData.Size = New System.Drawing.Size(100, 16)
        Me.chkHideEndData.TabIndex = 54
        Me.chkHideEndData.TabStop = False
        Me.chkHideEndData.Text = "종결자산 제외"
        Me.chkHideEndData.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(557, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 12)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "    기타검색:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(412, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "~"
        '
        'txtBarcode
        '
        Me.txtBarcode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.ASCII
        Me.txtBarcode.Location = New System.Drawing.Point(632, 33)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(122, 21)
        Me.txtBarcode.TabEnterKey = False
        Me.txtBarcode.TabIndex = 46
        '
        'cmbFindOP
        '
        Me.cmbFindOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindOP.DropDownWidth = 42
        Me.cmbFindOP.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbFindOP.FormattingEnabled = True
        Me.cmbFindOP.Location = New System.Drawing.Point(712, 63)
        Me.cmbFindOP.Name = "cmbFindOP"
        Me.cmbFindOP.Size = New System.Drawing.Size(42, 20)
        Me.cmbFindOP.TabIndex = 53
        Me.cmbFindOP.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Image = My.Resources.Resources.점_파랑
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(557, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "    바코드:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbAssetStat
        '
        Me.cmbAssetStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAssetStat.FormattingEnabled = True
        Me.cmbAssetStat.Location = New System.Drawing.Point(455, 33)
        Me.cmbAssetStat.Name = "cmbAssetStat"
        Me.cmbAssetStat.Size = New System.Drawing.Size(77, 20)
        Me.cmbAssetStat.TabIndex = 44
        Me.cmbAssetStat.TabStop = False
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(758, 63)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(128, 21)
        Me.txtFind.TabIndex = 51
        '
        'cmbFindKey
        '
        Me.cmbFindKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindKey.FormattingEnabled = True
        Me.cmbFindKey.Location = New System.Drawing.Point(632, 63)
        Me.cmbFindKey.Name = "cmbFindKey"
        Me.cmbFindKey.Size = New System.Drawing.Size(77, 20)
        Me.cmbFindKey.TabIndex = 52
        Me.cmbFindKey.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Image = My.Resources.Resources.점_파랑
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(376, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 12)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "    사용상태:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Image = My.Resources.Resources.점_파랑
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(557, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "    구매처:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Image = My.Resources.Resources.점_파랑
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(208, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 12)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "    사용자:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Image = My.Resources.Resources.점_파랑
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(209, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "    담당자:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpBuyDate2
        '
        Me.dtpBuyDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate2.Enabled = False
        Me.dtpBuyDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate2.Location = New System.Drawing.Point(432, 62)
        Me.dtpBuyDate2.Name = "dtpBuyDate2"
        Me.dtpBuyDate2.Size = New System.Drawing.Size(100, 21)
        Me.dtpBuyDate2.TabIndex = 36
        '
        'dtpBuyDate1
        '
        Me.dtpBuyDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate1.Enabled = False
        Me.dtpBuyDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate1.Location = New System.Drawing.Point(306, 62)
        Me.dtpBuyDate1.Name = "dtpBuyDate1"
        Me.dtpBuyDate1.Size = New System.Drawing.Size(100, 21)
        Me.dtpBuyDate1.TabIndex = 35
        '
        'chkBuyTerm
        '
        Me.chkBuyTerm.AutoSize = True
        Me.chkBuyTerm.Location = New System.Drawing.Point(228, 64)
        Me.chkBuyTerm.Name = "chkBuyTerm"
        Me.chkBuyTerm.Size = New System.Drawing.Size(76, 16)
        Me.chkBuyTerm.TabIndex = 34
        Me.chkBuyTerm.TabStop = False
        Me.chkBuyTerm.Text = "취득기간:"
        Me.chkBuyTerm.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(3, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "    부서:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Image = My.Resources.Resources.점_파랑
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(3, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "    위치:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(3, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnQuery
        '
        Me.btnQuery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = My.Resources.Resources.조회
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(923, 66)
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
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Image = My.Resources.Resources.엑셀
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(923, 33)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'dgList
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgList.ColumnHeadersHeight = 24
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.itemname, Me.assetname, Me.modelname, Me.serialno, Me.spec, Me.buydate, Me.buyamount, Me.deptname, Me.zonename, Me.offrname, Me.username, Me.compname, Me.usestat, Me.bcode, Me.bigo, Me.ufield1, Me.ufield2, Me.ufield3, Me.ufield4, Me.ufield5, Me.ufield6, Me.ufield7, Me.ufield8})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(3, 3)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(991, 524)
        Me.dgList.TabIndex = 10
        '
        'code
        '
        Me.code.HeaderText = "코드"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'itemname
        '
        Me.itemname.HeaderText = "품목"
        Me.itemname.Name = "itemname"
        '
        'assetname
        '
        Me.assetname.HeaderText = "자산명"
        Me.assetname.Name = "assetname"
        '
        'modelname
        '
        Me.modelname.HeaderText = "모델명"
        Me.modelname.Name = "modelname"
        '
        'serialno
        '
        Me.serialno.HeaderText = "시리얼"
        Me.serialno.Name = "serialno"
        '
        'spec
        '
        Me.spec.HeaderText = "규격"
        Me.spec.Name = "spec"
        '
        'buydate
        '
        Me.buydate.HeaderText = "취득일자"
        Me.buydate.Name = "buydate"
        '
        'buyamount
        '
        Me.buyamount.HeaderText = "취득가액"
        Me.buyamount.Name = "buyamount"
        '
        'deptname
        '
        Me.deptname.HeaderText = "부서"
        Me.deptname.Name = "deptname"
        '
        'zonename
        '
        Me.zonename.HeaderText = "위치"
        Me.zonename.Name = "zonename"
        '
        'offrname
        '
        Me.offrname.HeaderText = "담당자"
        Me.offrname.Name = "offrname"
        '
        'username
        '
        Me.username.HeaderText = "사용자"
        Me.username.Name = "username"
        '
        'compname
        '
        Me.compname.HeaderText = "구매처"
        Me.compname.Name = "compname"
        '
        'usestat
        '
        Me.usestat.HeaderText = "사용상태"
        Me.usestat.Name = "usestat"
        '
        'bcode
        '
        Me.bcode.HeaderText = "바코드"
        Me.bcode.Name = "bcode"
        '
        'bigo
        '
        Me.bigo.HeaderText = "비고"
        Me.bigo.Name = "bigo"
        '
        'ufield1
        '
        Me.ufield1.HeaderText = "추가항목1"
        Me.ufield1.Name = "ufield1"
        '
        'ufield2
        '
        Me.ufield2.HeaderText = "추가항목2"
        Me.ufield2.Name = "ufield2"
        '
        'ufield3
        '
        Me.ufield3.HeaderText = "추가항목3"
        Me.ufield3.Name = "ufield3"
        '
        'ufield4
        '
        Me.ufield4.HeaderText = "추가항목4"
        Me.ufield4.Name = "ufield4"
        '
        'ufield5
        '
        Me.ufield5.HeaderText = "추가항목5"
        Me.ufield5.Name = "ufield5"
        '
        'ufield6
        '
        Me.ufield6.HeaderText = "추가항목6"
        Me.ufield6.Name = "ufield6"
        '
        'ufield7
        '
        Me.ufield7.HeaderText = "추가항목7"
        Me.ufield7.Name = "ufield7"
        '
        'ufield8
        '
        Me.ufield8.HeaderText = "추가항목8"
        Me.ufield8.Name = "ufield8"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.ItemSize = New System.Drawing.Size(100, 24)
        Me.tabMain.Location = New System.Drawing.Point(0, 100)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1005, 562)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMain.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.dgList)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(997, 530)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "자산현황"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgHistory)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(997, 530)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "자산변경내역"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgHistory
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgHistory.ColumnHeadersHeight = 24
        Me.dgHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.h_h_frstdttm, Me.h_h_histtype, Me.h_h_valold, Me.h_h_valnew, Me.h_h_username, Me.h_code, Me.h_itemname, Me.h_assetname, Me.h_modelname, Me.h_serialno, Me.h_spec, Me.h_buydate, Me.h_buyamount, Me.h_deptname, Me.h_zonename, Me.h_offrname, Me.h_username, Me.h_compname, Me.h_usestat, Me.h_bcode, Me.h_bigo})
        Me.dgHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHistory.EnableHeadersVisualStyles = False
        Me.dgHistory.Location = New System.Drawing.Point(3, 41)
        Me.dgHistory.Name = "dgHistory"
        Me.dgHistory.RowTemplate.Height = 23
        Me.dgHistory.Size = New System.Drawing.Size(991, 486)
        Me.dgHistory.TabIndex = 12
        '
        'h_h_frstdttm
        '
        Me.h_h_frstdttm.HeaderText = "변경일시"
        Me.h_h_frstdttm.Name = "h_h_frstdttm"
        Me.h_h_frstdttm.Width = 120
        '
        'h_h_histtype
        '
        Me.h_h_histtype.HeaderText = "변경구분"
        Me.h_h_histtype.Name = "h_h_histtype"
        '
        'h_h_valold
        '
        Me.h_h_valold.HeaderText = "변경전"
        Me.h_h_valold.Name = "h_h_valold"
        '
        'h_h_valnew
        '
        Me.h_h_valnew.HeaderText = "변경후"
        Me.h_h_valnew.Name = "h_h_valnew"
        '
        'h_h_username
        '
        Me.h_h_username.HeaderText = "변경자"
        Me.h_h_username.Name = "h_h_username"
        '
        'h_code
        '
        Me.h_code.HeaderText = "자산코드"
        Me.h_code.Name = "h_code"
        Me.h_code.Visible = False
        '
        'h_itemname
        '
        Me.h_itemname.HeaderText = "품목"
        Me.h_itemname.Name = "h_itemname"
        '
        'h_assetname
        '
        Me.h_assetname.HeaderText = "자산명"
        Me.h_assetname.Name = "h_assetname"
        '
        'h_modelname
        '
        Me.h_modelname.HeaderText = "모델명"
        Me.h_modelname.Name = "h_modelname"
        '
        'h_serialno
        '
        Me.h_serialno.HeaderText = "시리얼"
        Me.h_serialno.Name = "h_serialno"
        '
        'h_spec
        '
        Me.h_spec.HeaderText = "규격"
        Me.h_spec.Name = "h_spec"
        '
        'h_buydate
        '
        Me.h_buydate.HeaderText = "취득일자"
        Me.h_buydate.Name = "h_buydate"
        '
        'h_buyamount
        '
        Me.h_buyamount.HeaderText = "취득가액"
        Me.h_buyamount.Name = "h_buyamount"
        '
        'h_deptname
        '
        Me.h_deptname.HeaderText = "부서"
        Me.h_deptname.Name = "h_deptname"
        '
        'h_zonename
        '
        Me.h_zonename.HeaderText = "위치"
        Me.h_zonename.Name = "h_zonename"
        '
        'h_offrname
        '
        Me.h_offrname.HeaderText = "담당자"
        Me.h_offrname.Name = "h_offrname"
        '
        'h_username
        '
        Me.h_username.HeaderText = "사용자"
        Me.h_username.Name = "h_username"
        '
        'h_compname
        '
        Me.h_compname.HeaderText = "구매처"
        Me.h_compname.Name = "h_compname"
        '
        'h_usestat
        '
        Me.h_usestat.HeaderText = "사용상태"
        Me.h_usestat.Name = "h_usestat"
        '
        'h_bcode
        '
        Me.h_bcode.HeaderText = "바코드"
        Me.h_bcode.Name = "h_bcode"
        '
        'h_bigo
        '
        Me.h_bigo.HeaderText = "자산비고"
        Me.h_bigo.Name = "h_bigo"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.fbHistUser)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dtpHistDate2)
        Me.Panel2.Controls.Add(Me.dtpHistDate1)
        Me.Panel2.Controls.Add(Me.chkHistTerm)
        Me.Panel2.Controls.Add(Me.cmbHistoryType)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(991, 38)
        Me.Panel2.TabIndex = 59
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Image = My.Resources.Resources.점_파랑
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(331, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "    변경자:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(190, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 12)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "~"
        '
        'dtpHistDate2
        '
        Me.dtpHistDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpHistDate2.Enabled = False
        Me.dtpHistDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHistDate2.Location = New System.Drawing.Point(210, 8)
        Me.dtpHistDate2.Name = "dtpHistDate2"
        Me.dtpHistDate2.Size = New System.Drawing.Size(100, 21)
        Me.dtpHistDate2.TabIndex = 50
        '
        'dtpHistDate1
        '
        Me.dtpHistDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpHistDate1.Enabled = False
        Me.dtpHistDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHistDate1.Location = New System.Drawing.Point(84, 8)
        Me.dtpHistDate1.Name = "dtpHistDate1"
        Me.dtpHistDate1.Size = New System.Drawing.Size(100, 21)
        Me.dtpHistDate1.TabIndex = 49
        '
        'chkHistTerm
        '
        Me.chkHistTerm.AutoSize = True
        Me.chkHistTerm.Location = New System.Drawing.Point(6, 10)
        Me.chkHistTerm.Name = "chkHistTerm"
        Me.chkHistTerm.Size = New System.Drawing.Size(76, 16)
        Me.chkHistTerm.TabIndex = 48
        Me.chkHistTerm.TabStop = False
        Me.chkHistTerm.Text = "변경기간:"
        Me.chkHistTerm.UseVisualStyleBackColor = True
        '
        'cmbHistoryType
        '
        Me.cmbHistoryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHistoryType.FormattingEnabled = True
        Me.cmbHistoryType.Location = New System.Drawing.Point(587, 8)
        Me.cmbHistoryType.Name = "cmbHistoryType"
        Me.cmbHistoryType.Size = New System.Drawing.Size(110, 20)
        Me.cmbHistoryType.TabIndex = 46
        Me.cmbHistoryType.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(508, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 12)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "    변경구분:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgRepair)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(997, 530)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "자산수리내역"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgRepair
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgRepair.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgRepair.ColumnHeadersHeight = 24
        Me.dgRepair.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgRepair.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.r_r_regdate, Me.r_r_regbigo, Me.r_r_enddate, Me.r_r_endbigo, Me.r_r_amount, Me.r_r_compname, Me.r_r_username, Me.r_code, Me.r_itemname, Me.r_assetname, Me.r_modelname, Me.r_serialno, Me.r_spec, Me.r_buydate, Me.r_buyamount, Me.r_deptname, Me.r_zonename, Me.r_offrname, Me.r_username, Me.r_compname, Me.r_usestat, Me.r_bcode, Me.r_bigo})
        Me.dgRepair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRepair.EnableHeadersVisualStyles = False
        Me.dgRepair.Location = New System.Drawing.Point(0, 38)
        Me.dgRepair.Name = "dgRepair"
        Me.dgRepair.RowTemplate.Height = 23
        Me.dgRepair.Size = New System.Drawing.Size(997, 492)
        Me.dgRepair.TabIndex = 12
        '
        'r_r_regdate
        '
        Me.r_r_regdate.HeaderText = "수리요청일"
        Me.r_r_regdate.Name = "r_r_regdate"
        '
        'r_r_regbigo
        '
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.r_r_regbigo.DefaultCellStyle = DataGridViewCellStyle10
        Me.r_r_regbigo.HeaderText = "요청내용"
        Me.r_r_regbigo.Name = "r_r_regbigo"
        '
        'r_r_enddate
        '
        Me.r_r_enddate.HeaderText = "수리완료일자"
        Me.r_r_enddate.Name = "r_r_enddate"
        '
        'r_r_endbigo
        '
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.r_r_endbigo.DefaultCellStyle = DataGridViewCellStyle1
        Me.r_r_endbigo.HeaderText = "수리내용"
        Me.r_r_endbigo.Name = "r_r_endbigo"
        '
        'r_r_amount
        '
        Me.r_r_amount.HeaderText = "수리금액"
        Me.r_r_amount.Name = "r_r_amount"
        '
        'r_r_compname
        '
        Me.r_r_compname.HeaderText = "수리업체"
        Me.r_r_compname.Name = "r_r_compname"
        '
        'r_r_username
        '
        Me.r_r_username.HeaderText = "수리등록자"
        Me.r_r_username.Name = "r_r_username"
        '
        'r_code
        '
        Me.r_code.HeaderText = "자산코드"
        Me.r_code.Name = "r_code"
        Me.r_code.Visible = False
        '
        'r_itemname
        '
        Me.r_itemname.HeaderText = "품목"
        Me.r_itemname.Name = "r_itemname"
        '
        'r_assetname
        '
        Me.r_assetname.HeaderText = "자산명"
        Me.r_assetname.Name = "r_assetname"
        '
        'r_modelname
        '
        Me.r_modelname.HeaderText = "모델명"
        Me.r_modelname.Name = "r_modelname"
        '
        'r_serialno
        '
        Me.r_serialno.HeaderText = "시리얼"
        Me.r_serialno.Name = "r_serialno"
        '
        'r_spec
        '
        Me.r_spec.HeaderText = "규격"
        Me.r_spec.Name = "r_spec"
        '
        'r_buydate
        '
        Me.r_buydate.HeaderText = "취득일자"
        Me.r_buydate.Name = "r_buydate"
        '
        'r_buyamount
        '
        Me.r_buyamount.HeaderText = "취득가액"
        Me.r_buyamount.Name = "r_buyamount"
        '
        'r_deptname
        '
        Me.r_deptname.HeaderText = "부서"
        Me.r_deptname.Name = "r_deptname"
        '
        'r_zonename
        '
        Me.r_zonename.HeaderText = "위치"
        Me.r_zonename.Name = "r_zonename"
        '
        'r_offrname
        '
        Me.r_offrname.HeaderText = "담당자"
        Me.r_offrname.Name = "r_offrname"
        '
        'r_username
        '
        Me.r_username.HeaderText = "사용자"
        Me.r_username.Name = "r_username"
        '
        'r_compname
        '
        Me.r_compname.HeaderText = "구매처"
        Me.r_compname.Name = "r_compname"
        '
        'r_usestat
        '
        Me.r_usestat.HeaderText = "사용상태"
        Me.r_usestat.Name = "r_usestat"
        '
        'r_bcode
        '
        Me.r_bcode.HeaderText = "바코드"
        Me.r_bcode.Name = "r_bcode"
        '
        'r_bigo
        '
        Me.r_bigo.HeaderText = "자산비고"
        Me.r_bigo.Name = "r_bigo"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.fbRepairCust)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.cmbRepairBigo)
        Me.Panel3.Controls.Add(Me.cmbRepairTerm)
        Me.Panel3.Controls.Add(Me.txtRepairFind)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.fbRepairUser)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.dtpRepairDate2)
        Me.Panel3.Controls.Add(Me.dtpRepairDate1)
        Me.Panel3.Controls.Add(Me.chkRepairTerm)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(997, 38)
        Me.Panel3.TabIndex = 60
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Image = My.Resources.Resources.점_파랑
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(799, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 12)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "    수리업체:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbRepairBigo
        '
        Me.cmbRepairBigo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepairBigo.FormattingEnabled = True
        Me.cmbRepairBigo.Items.AddRange(New Object() {"요청내용:", "수리내용:", "수리금액:"})
        Me.cmbRepairBigo.Location = New System.Drawing.Point(564, 10)
        Me.cmbRepairBigo.Name = "cmbRepairBigo"
        Me.cmbRepairBigo.Size = New System.Drawing.Size(77, 20)
        Me.cmbRepairBigo.TabIndex = 57
        Me.cmbRepairBigo.TabStop = False
        '
        'cmbRepairTerm
        '
        Me.cmbRepairTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepairTerm.Enabled = False
        Me.cmbRepairTerm.FormattingEnabled = True
        Me.cmbRepairTerm.Items.AddRange(New Object() {"요청기간:", "완료기간:"})
        Me.cmbRepairTerm.Location = New System.Drawing.Point(28, 9)
        Me.cmbRepairTerm.Name = "cmbRepairTerm"
        Me.cmbRepairTerm.Size = New System.Drawing.Size(77, 20)
        Me.cmbRepairTerm.TabIndex = 56
        Me.cmbRepairTerm.TabStop = False
        '
        'txtRepairFind
        '
        Me.txtRepairFind.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.ASCII
        Me.txtRepairFind.Location = New System.Drawing.Point(647, 9)
        Me.txtRepairFind.Name = "txtRepairFind"
        Me.txtRepairFind.Size = New System.Drawing.Size(138, 21)
        Me.txtRepairFind.TabEnterKey = False
        Me.txtRepairFind.TabIndex = 55
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Image = My.Resources.Resources.점_파랑
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(545, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 12)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "    "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Image = My.Resources.Resources.점_파랑
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(344, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 12)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "    수리등록자:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(219, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 12)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "~"
        '
        'dtpRepairDate2
        '
        Me.dtpRepairDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpRepairDate2.Enabled = False
        Me.dtpRepairDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRepairDate2.Location = New System.Drawing.Point(239, 9)
        Me.dtpRepairDate2.Name = "dtpRepairDate2"
        Me.dtpRepairDate2.Size = New System.Drawing.Size(100, 21)
        Me.dtpRepairDate2.TabIndex = 50
        '
        'dtpRepairDate1
        '
        Me.dtpRepairDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpRepairDate1.Enabled = False
        Me.dtpRepairDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRepairDate1.Location = New System.Drawing.Point(113, 9)
        Me.dtpRepairDate1.Name = "dtpRepairDate1"
        Me.dtpRepairDate1.Size = New System.Drawing.Size(100, 21)
        Me.dtpRepairDate1.TabIndex = 49
        '
        'chkRepairTerm
        '
        Me.chkRepairTerm.AutoSize = True
        Me.chkRepairTerm.Location = New System.Drawing.Point(7, 12)
        Me.chkRepairTerm.Name = "chkRepairTerm"
        Me.chkRepairTerm.Size = New System.Drawing.Size(15, 14)
        Me.chkRepairTerm.TabIndex = 48
        Me.chkRepairTerm.TabStop = False
        Me.chkRepairTerm.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgLend)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(997, 530)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "자산대여내역"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgLend
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgLend.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgLend.ColumnHeadersHeight = 24
        Me.dgLend.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgLend.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.l_l_regdate, Me.l_l_username, Me.l_l_compname, Me.l_l_regbigo, Me.l_l_enddate, Me.l_l_endbigo, Me.l_l_reguname, Me.l_code, Me.l_itemname, Me.l_assetname, Me.l_modelname, Me.l_serialno, Me.l_spec, Me.l_buydate, Me.l_buyamount, Me.l_deptname, Me.l_zonename, Me.l_offrname, Me.l_username, Me.l_compname, Me.l_usestat, Me.l_bcode, Me.l_bigo})
        Me.dgLend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLend.EnableHeadersVisualStyles = False
        Me.dgLend.Location = New System.Drawing.Point(0, 38)
        Me.dgLend.Name = "dgLend"
        Me.dgLend.RowTemplate.Height = 23
        Me.dgLend.Size = New System.Drawing.Size(997, 492)
        Me.dgLend.TabIndex = 12
        '
        'l_l_regdate
        '
        Me.l_l_regdate.HeaderText = "대여일자"
        Me.l_l_regdate.Name = "l_l_regdate"
        '
        'l_l_username
        '
        Me.l_l_username.HeaderText = "대여자"
        Me.l_l_username.Name = "l_l_username"
        '
        'l_l_compname
        '
        Me.l_l_compname.HeaderText = "대여업체"
        Me.l_l_compname.Name = "l_l_compname"
        '
        'l_l_regbigo
        '
        Me.l_l_regbigo.HeaderText = "대여메모"
        Me.l_l_regbigo.Name = "l_l_regbigo"
        '
        'l_l_enddate
        '
        Me.l_l_enddate.HeaderText = "반납일자"
        Me.l_l_enddate.Name = "l_l_enddate"
        '
        'l_l_endbigo
        '
        Me.l_l_endbigo.HeaderText = "반납메모"
        Me.l_l_endbigo.Name = "l_l_endbigo"
        '
        'l_l_reguname
        '
        Me.l_l_reguname.HeaderText = "대여등록자"
        Me.l_l_reguname.Name = "l_l_reguname"
        '
        'l_code
        '
        Me.l_code.HeaderText = "자산코드"
        Me.l_code.Name = "l_code"
        Me.l_code.Visible = False
        '
        'l_itemname
        '
        Me.l_itemname.HeaderText = "품목"
        Me.l_itemname.Name = "l_itemname"
        '
        'l_assetname
        '
        Me.l_assetname.HeaderText = "자산명"
        Me.l_assetname.Name = "l_assetname"
        '
        'l_modelname
        '
        Me.l_modelname.HeaderText = "모델명"
        Me.l_modelname.Name = "l_modelname"
        '
        'l_serialno
        '
        Me.l_serialno.HeaderText = "시리얼"
        Me.l_serialno.Name = "l_serialno"
        '
        'l_spec
        '
        Me.l_spec.HeaderText = "규격"
        Me.l_spec.Name = "l_spec"
        '
        'l_buydate
        '
        Me.l_buydate.HeaderText = "취득일자"
        Me.l_buydate.Name = "l_buydate"
        '
        'l_buyamount
        '
        Me.l_buyamount.HeaderText = "취득가액"
        Me.l_buyamount.Name = "l_buyamount"
        '
        'l_deptname
        '
        Me.l_deptname.HeaderText = "부서"
        Me.l_deptname.Name = "l_deptname"
        '
        'l_zonename
        '
        Me.l_zonename.HeaderText = "위치"
        Me.l_zonename.Name = "l_zonename"
        '
        'l_offrname
        '
        Me.l_offrname.HeaderText = "담당자"
        Me.l_offrname.Name = "l_offrname"
        '
        'l_username
        '
        Me.l_username.HeaderText = "사용자"
        Me.l_username.Name = "l_username"
        '
        'l_compname
        '
        Me.l_compname.HeaderText = "구매처"
        Me.l_compname.Name = "l_compname"
        '
        'l_usestat
        '
        Me.l_usestat.HeaderText = "사용상태"
        Me.l_usestat.Name = "l_usestat"
        '
        'l_bcode
        '
        Me.l_bcode.HeaderText = "바코드"
        Me.l_bcode.Name = "l_bcode"
        '
        'l_bigo
        '
        Me.l_bigo.HeaderText = "자산비고"
        Me.l_bigo.Name = "l_bigo"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.fbLendCust)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.cmbLendBigo)
        Me.Panel4.Controls.Add(Me.cmbLendTerm)
        Me.Panel4.Controls.Add(Me.txtLendFind)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.fbLendUser)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.dtpLendDate2)
        Me.Panel4.Controls.Add(Me.dtpLendDate1)
        Me.Panel4.Controls.Add(Me.chkLendTerm)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(997, 38)
        Me.Panel4.TabIndex = 61
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Image = My.Resources.Resources.점_파랑
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(799, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 12)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "    대여업체:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbLendBigo
        '
        Me.cmbLendBigo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLendBigo.FormattingEnabled = True
        Me.cmbLendBigo.Items.AddRange(New Object() {"대여메모:", "반납메모:"})
        Me.cmbLendBigo.Location = New System.Drawing.Point(564, 10)
        Me.cmbLendBigo.Name = "cmbLendBigo"
        Me.cmbLendBigo.Size = New System.Drawing.Size(77, 20)
        Me.cmbLendBigo.TabIndex = 57
        Me.cmbLendBigo.TabStop = False
        '
        'cmbLendTerm
        '
        Me.cmbLendTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLendTerm.Enabled = False
        Me.cmbLendTerm.FormattingEnabled = True
        Me.cmbLendTerm.Items.AddRange(New Object() {"대여기간:", "반납기간:"})
        Me.cmbLendTerm.Location = New System.Drawing.Point(28, 9)
        Me.cmbLendTerm.Name = "cmbLendTerm"
        Me.cmbLendTerm.Size = New System.Drawing.Size(77, 20)
        Me.cmbLendTerm.TabIndex = 56
        Me.cmbLendTerm.TabStop = False
        '
        'txtLendFind
        '
        Me.txtLendFind.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.ASCII
        Me.txtLendFind.Location = New System.Drawing.Point(647, 9)
        Me.txtLendFind.Name = "txtLendFind"
        Me.txtLendFind.Size = New System.Drawing.Size(138, 21)
        Me.txtLendFind.TabEnterKey = False
        Me.txtLendFind.TabIndex = 55
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Image = My.Resources.Resources.점_파랑
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(545, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 12)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "    "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Image = My.Resources.Resources.점_파랑
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(365, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 12)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "    대여자:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(219, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 12)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "~"
        '
        'dtpLendDate2
        '
        Me.dtpLendDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpLendDate2.Enabled = False
        Me.dtpLendDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLendDate2.Location = New System.Drawing.Point(239, 9)
        Me.dtpLendDate2.Name = "dtpLendDate2"
        Me.dtpLendDate2.Size = New System.Drawing.Size(100, 21)
        Me.dtpLendDate2.TabIndex = 50
        '
        'dtpLendDate1
        '
        Me.dtpLendDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpLendDate1.Enabled = False
        Me.dtpLendDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLendDate1.Location = New System.Drawing.Point(113, 9)
        Me.dtpLendDate1.Name = "dtpLendDate1"
        Me.dtpLendDate1.Size = New System.Drawing.Size(100, 21)
        Me.dtpLendDate1.TabIndex = 49
        '
        'chkLendTerm
        '
        Me.chkLendTerm.AutoSize = True
        Me.chkLendTerm.Location = New System.Drawing.Point(7, 12)
        Me.chkLendTerm.Name = "chkLendTerm"
        Me.chkLendTerm.Size = New System.Drawing.Size(15, 14)
        Me.chkLendTerm.TabIndex = 48
        Me.chkLendTerm.TabStop = False
        Me.chkLendTerm.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dgMemo)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(997, 530)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "자산메모내역"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dgMemo
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMemo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgMemo.ColumnHeadersHeight = 24
        Me.dgMemo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMemo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_m_regdate, Me.m_m_bigo, Me.m_m_username, Me.m_code, Me.m_itemname, Me.m_assetname, Me.m_modelname, Me.m_serialno, Me.m_spec, Me.m_buydate, Me.m_buyamount, Me.m_deptname, Me.m_zonename, Me.m_offrname, Me.m_username, Me.m_compname, Me.m_usestat, Me.m_bcode, Me.m_bigo})
        Me.dgMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMemo.EnableHeadersVisualStyles = False
        Me.dgMemo.Location = New System.Drawing.Point(0, 38)
        Me.dgMemo.Name = "dgMemo"
        Me.dgMemo.RowTemplate.Height = 23
        Me.dgMemo.Size = New System.Drawing.Size(997, 492)
        Me.dgMemo.TabIndex = 12
        '
        'm_m_regdate
        '
        Me.m_m_regdate.HeaderText = "메모일자"
        Me.m_m_regdate.Name = "m_m_regdate"
        '
        'm_m_bigo
        '
        Me.m_m_bigo.HeaderText = "메모내용"
        Me.m_m_bigo.Name = "m_m_bigo"
        '
        'm_m_username
        '
        Me.m_m_username.HeaderText = "메모등록자"
        Me.m_m_username.Name = "m_m_username"
        '
        'm_code
        '
        Me.m_code.HeaderText = "자산코드"
        Me.m_code.Name = "m_code"
        Me.m_code.Visible = False
        '
        'm_itemname
        '
        Me.m_itemname.HeaderText = "품목"
        Me.m_itemname.Name = "m_itemname"
        '
        'm_assetname
        '
        Me.m_assetname.HeaderText = "자산명"
        Me.m_assetname.Name = "m_assetname"
        '
        'm_modelname
        '
        Me.m_modelname.HeaderText = "모델명"
        Me.m_modelname.Name = "m_modelname"
        '
        'm_serialno
        '
        Me.m_serialno.HeaderText = "시리얼"
        Me.m_serialno.Name = "m_serialno"
        '
        'm_spec
        '
        Me.m_spec.HeaderText = "규격"
        Me.m_spec.Name = "m_spec"
        '
        'm_buydate
        '
        Me.m_buydate.HeaderText = "취득일자"
        Me.m_buydate.Name = "m_buydate"
        '
        'm_buyamount
        '
        Me.m_buyamount.HeaderText = "취득가액"
        Me.m_buyamount.Name = "m_buyamount"
        '
        'm_deptname
        '
        Me.m_deptname.HeaderText = "부서"
        Me.m_deptname.Name = "m_deptname"
        '
        'm_zonename
        '
        Me.m_zonename.HeaderText = "위치"
        Me.m_zonename.Name = "m_zonename"
        '
        'm_offrname
        '
        Me.m_offrname.HeaderText = "담당자"
        Me.m_offrname.Name = "m_offrname"
        '
        'm_username
        '
        Me.m_username.HeaderText = "사용자"
        Me.m_username.Name = "m_username"
        '
        'm_compname
        '
        Me.m_compname.HeaderText = "구매처"
        Me.m_compname.Name = "m_compname"
        '
        'm_usestat
        '
        Me.m_usestat.HeaderText = "사용상태"
        Me.m_usestat.Name = "m_usestat"
        '
        'm_bcode
        '
        Me.m_bcode.HeaderText = "바코드"
        Me.m_bcode.Name = "m_bcode"
        '
        'm_bigo
        '
        Me.m_bigo.HeaderText = "자산비고"
        Me.m_bigo.Name = "m_bigo"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txtMemoFind)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.fbMemoUser)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.dtpMemoDate2)
        Me.Panel5.Controls.Add(Me.dtpMemoDate1)
        Me.Panel5.Controls.Add(Me.chkMemoTerm)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(997, 38)
        Me.Panel5.TabIndex = 62
        '
        'txtMemoFind
        '
        Me.txtMemoFind.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.ASCII
        Me.txtMemoFind.Location = New System.Drawing.Point(632, 9)
        Me.txtMemoFind.Name = "txtMemoFind"
        Me.txtMemoFind.Size = New System.Drawing.Size(138, 21)
        Me.txtMemoFind.TabEnterKey = False
        Me.txtMemoFind.TabIndex = 55
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Image = My.Resources.Resources.점_파랑
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(557, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 12)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "    메모내용:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Image = My.Resources.Resources.점_파랑
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(341, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 12)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "    메모등록자:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(190, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 12)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "~"
        '
        'dtpMemoDate2
        '
        Me.dtpMemoDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpMemoDate2.Enabled = False
        Me.dtpMemoDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMemoDate2.Location = New System.Drawing.Point(210, 9)
        Me.dtpMemoDate2.Name = "dtpMemoDate2"
        Me.dtpMemoDate2.Size = New System.Drawing.Size(100, 21)
        Me.dtpMemoDate2.TabIndex = 50
        '
        'dtpMemoDate1
        '
        Me.dtpMemoDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpMemoDate1.Enabled = False
        Me.dtpMemoDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMemoDate1.Location = New System.Drawing.Point(84, 9)
        Me.dtpMemoDate1.Name = "dtpMemoDate1"
        Me.dtpMemoDate1.Size = New System.Drawing.Size(100, 21)
        Me.dtpMemoDate1.TabIndex = 49
        '
        'chkMemoTerm
        '
        Me.chkMemoTerm.AutoSize = True
        Me.chkMemoTerm.Location = New System.Drawing.Point(7, 12)
        Me.chkMemoTerm.Name = "chkMemoTerm"
        Me.chkMemoTerm.Size = New System.Drawing.Size(76, 16)
        Me.chkMemoTerm.TabIndex = 48
        Me.chkMemoTerm.TabStop = False
        Me.chkMemoTerm.Text = "메모기간:"
        Me.chkMemoTerm.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"요청기간:", "완료기간:"})
        Me.ComboBox2.Location = New System.Drawing.Point(28, 9)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(77, 20)
        Me.ComboBox2.TabIndex = 56
        Me.ComboBox2.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 489)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(991, 38)
        Me.Panel6.TabIndex = 63
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(4, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 12)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = "    합계금액:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(83, 13)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(12, 12)
        Me.lblTotal.TabIndex = 80
        Me.lblTotal.Text = "0"
        '
        'fbHistUser
        '
        Me.fbHistUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbHistUser.AddNew = True
        Me.fbHistUser.Location = New System.Drawing.Point(394, 7)
        Me.fbHistUser.Name = "fbHistUser"
        Me.fbHistUser.Size = New System.Drawing.Size(93, 22)
        Me.fbHistUser.TabEnterKey = False
        Me.fbHistUser.TabIndex = 53
        '
        'fbRepairCust
        '
        Me.fbRepairCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
        Me.fbRepairCust.AddNew = True
        Me.fbRepairCust.Location = New System.Drawing.Point(874, 9)
        Me.fbRepairCust.Name = "fbRepairCust"
        Me.fbRepairCust.Size = New System.Drawing.Size(118, 22)
        Me.fbRepairCust.TabEnterKey = False
        Me.fbRepairCust.TabIndex = 59
        '
        'fbRepairUser
        '
        Me.fbRepairUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbRepairUser.AddNew = True
        Me.fbRepairUser.Location = New System.Drawing.Point(432, 8)
        Me.fbRepairUser.Name = "fbRepairUser"
        Me.fbRepairUser.Size = New System.Drawing.Size(100, 22)
        Me.fbRepairUser.TabEnterKey = False
        Me.fbRepairUser.TabIndex = 53
        '
        'fbLendCust
        '
        Me.fbLendCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
        Me.fbLendCust.AddNew = True
        Me.fbLendCust.Location = New System.Drawing.Point(874, 9)
        Me.fbLendCust.Name = "fbLendCust"
        Me.fbLendCust.Size = New System.Drawing.Size(118, 22)
        Me.fbLendCust.TabEnterKey = False
        Me.fbLendCust.TabIndex = 59
        '
        'fbLendUser
        '
        Me.fbLendUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbLendUser.AddNew = True
        Me.fbLendUser.Location = New System.Drawing.Point(432, 8)
        Me.fbLendUser.Name = "fbLendUser"
        Me.fbLendUser.Size = New System.Drawing.Size(100, 22)
        Me.fbLendUser.TabEnterKey = False
        Me.fbLendUser.TabIndex = 53
        '
        'fbMemoUser
        '
        Me.fbMemoUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbMemoUser.AddNew = True
        Me.fbMemoUser.Location = New System.Drawing.Point(432, 8)
        Me.fbMemoUser.Name = "fbMemoUser"
        Me.fbMemoUser.Size = New System.Drawing.Size(100, 22)
        Me.fbMemoUser.TabEnterKey = False
        Me.fbMemoUser.TabIndex = 53
        '
        'fbCust
        '
        Me.fbCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
        Me.fbCust.AddNew = True
        Me.fbCust.Location = New System.Drawing.Point(632, 5)
        Me.fbCust.Name = "fbCust"
        Me.fbCust.Size = New System.Drawing.Size(122, 22)
        Me.fbCust.TabEnterKey = False
        Me.fbCust.TabIndex = 42
        '
        'fbUser
        '
        Me.fbUser.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbUser.AddNew = True
        Me.fbUser.Location = New System.Drawing.Point(272, 33)
        Me.fbUser.Name = "fbUser"
        Me.fbUser.Size = New System.Drawing.Size(93, 22)
        Me.fbUser.TabEnterKey = False
        Me.fbUser.TabIndex = 40
        '
        'fbOffr
        '
        Me.fbOffr.AcceptType = ucFindBox.enFindBoxType.EFB_USER
        Me.fbOffr.AddNew = True
        Me.fbOffr.Location = New System.Drawing.Point(272, 7)
        Me.fbOffr.Name = "fbOffr"
        Me.fbOffr.Size = New System.Drawing.Size(93, 22)
        Me.fbOffr.TabEnterKey = False
        Me.fbOffr.TabIndex = 38
        '
        'fbDept
        '
        Me.fbDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbDept.Location = New System.Drawing.Point(58, 61)
        Me.fbDept.Name = "fbDept"
        Me.fbDept.Size = New System.Drawing.Size(130, 22)
        Me.fbDept.TabEnterKey = False
        Me.fbDept.TabIndex = 25
        '
        'fbZone
        '
        Me.fbZone.AcceptType = ucFindBox.enFindBoxType.EFB_ZONE
        Me.fbZone.Location = New System.Drawing.Point(58, 33)
        Me.fbZone.Name = "fbZone"
        Me.fbZone.Size = New System.Drawing.Size(130, 22)
        Me.fbZone.TabEnterKey = False
        Me.fbZone.TabIndex = 23
        '
        'fbItem
        '
        Me.fbItem.AcceptType = ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(58, 6)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(130, 22)
        Me.fbItem.TabEnterKey = False
        Me.fbItem.TabIndex = 5
        '
        'frmAssetRpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.pnlTop1)
        Me.KeyPreview = True
        Me.Name = "frmAssetRpt"
        Me.Text = "자산 현황"
        Me.pnlTop1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgRepair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgLend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.dgMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
