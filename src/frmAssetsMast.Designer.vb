Partial Class frmAssetsMast
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssetsMast))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblState1 = New System.Windows.Forms.Label
        Me.btnSlide = New System.Windows.Forms.Button
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.btnQuery2 = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tpgItem = New System.Windows.Forms.TabPage
        Me.tvItems = New System.Windows.Forms.TreeView
        Me.tpgZone = New System.Windows.Forms.TabPage
        Me.tpgDept = New System.Windows.Forms.TabPage
        Me.pnlPic = New System.Windows.Forms.Panel
        Me.optPic6 = New System.Windows.Forms.RadioButton
        Me.optPic5 = New System.Windows.Forms.RadioButton
        Me.btnPicZoom = New System.Windows.Forms.Button
        Me.optPic4 = New System.Windows.Forms.RadioButton
        Me.optPic3 = New System.Windows.Forms.RadioButton
        Me.optPic2 = New System.Windows.Forms.RadioButton
        Me.optPic1 = New System.Windows.Forms.RadioButton
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblParentPath = New System.Windows.Forms.Label
        Me.picStar1 = New System.Windows.Forms.PictureBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.colChk = New System.Windows.Forms.DataGridViewCheckBoxColumn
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
        Me.usestat_name = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkLeaveBcode = New System.Windows.Forms.CheckBox
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.chkCellMode = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.pnlDetailSub = New System.Windows.Forms.Panel
        Me.lblufield8 = New System.Windows.Forms.Label
        Me.lblItemTitle8 = New System.Windows.Forms.Label
        Me.lblufield7 = New System.Windows.Forms.Label
        Me.lblItemTitle7 = New System.Windows.Forms.Label
        Me.lblufield6 = New System.Windows.Forms.Label
        Me.lblItemTitle6 = New System.Windows.Forms.Label
        Me.lblufield5 = New System.Windows.Forms.Label
        Me.lblItemTitle5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblItem = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblBigo = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblufield4 = New System.Windows.Forms.Label
        Me.lblAssetStat = New System.Windows.Forms.Label
        Me.lblItemTitle4 = New System.Windows.Forms.Label
        Me.lblufield3 = New System.Windows.Forms.Label
        Me.lblDept = New System.Windows.Forms.Label
        Me.lblItemTitle3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblufield2 = New System.Windows.Forms.Label
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.lblItemTitle2 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblufield1 = New System.Windows.Forms.Label
        Me.lblItemTitle1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblBuyDate = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblRenItem1 = New System.Windows.Forms.Label
        Me.lblCust = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblBuyAmount = New System.Windows.Forms.Label
        Me.lblUser = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblOffr = New System.Windows.Forms.Label
        Me.lblRenItem3 = New System.Windows.Forms.Label
        Me.lblZone = New System.Windows.Forms.Label
        Me.lblSerial = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblRenItem2 = New System.Windows.Forms.Label
        Me.lblSpec = New System.Windows.Forms.Label
        Me.pnlTop2 = New System.Windows.Forms.Panel
        Me.chkAutoBarcode = New System.Windows.Forms.CheckBox
        Me.numCopies = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBarCodePrint = New System.Windows.Forms.Button
        Me.btnQuery = New System.Windows.Forms.Button
        Me.cmbFindOP = New System.Windows.Forms.ComboBox
        Me.cmbFindKey = New System.Windows.Forms.ComboBox
        Me.pnlTop1 = New System.Windows.Forms.Panel
        Me.btnSaveBarcodeTotal = New System.Windows.Forms.Button
        Me.pnlStateCheck = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkState6 = New System.Windows.Forms.CheckBox
        Me.chkState5 = New System.Windows.Forms.CheckBox
        Me.chkState4 = New System.Windows.Forms.CheckBox
        Me.chkState3 = New System.Windows.Forms.CheckBox
        Me.chkState2 = New System.Windows.Forms.CheckBox
        Me.chkState1 = New System.Windows.Forms.CheckBox
        Me.btnDataMainCopy = New System.Windows.Forms.Button
        Me.btnExcel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnDataMainDel = New System.Windows.Forms.Button
        Me.btnDataMainEdit = New System.Windows.Forms.Button
        Me.btnDataMainAdd = New System.Windows.Forms.Button
        Me.tabDetails = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgHistory = New mjCtlDataGridView.mjDataGridView
        Me.h_frstdttm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_histtype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_valold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_valnew = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnDataHistoryDel = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgRepair = New mjCtlDataGridView.mjDataGridView
        Me.r_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_regbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_enddate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_endbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.r_asetcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnDataRepairAdd = New System.Windows.Forms.Button
        Me.btnDataRepairEnd = New System.Windows.Forms.Button
        Me.btnDataRepairDel = New System.Windows.Forms.Button
        Me.btnDataRepairEdit = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgLend = New mjCtlDataGridView.mjDataGridView
        Me.l_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_regbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_enddate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_endbigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_reguname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.l_asetcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnDataLendAdd = New System.Windows.Forms.Button
        Me.btnDataLendDel = New System.Windows.Forms.Button
        Me.btnDataLendEdit = New System.Windows.Forms.Button
        Me.btnDataLendEnd = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.dgMemo = New mjCtlDataGridView.mjDataGridView
        Me.m_regdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnDataMemoAdd = New System.Windows.Forms.Button
        Me.btnDataMemoEdit = New System.Windows.Forms.Button
        Me.btnDataMemoDel = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tpgItem.SuspendLayout()
        Me.pnlPic.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.pnlDetailSub.SuspendLayout()
        Me.pnlTop2.SuspendLayout()
        CType(Me.numCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop1.SuspendLayout()
        Me.pnlStateCheck.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDetails.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgLend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Lv0")
        Me.ImageList1.Images.SetKeyName(1, "Lv1닫힘")
        Me.ImageList1.Images.SetKeyName(2, "Lv1열림")
        Me.ImageList1.Images.SetKeyName(3, "Lv2닫힘")
        Me.ImageList1.Images.SetKeyName(4, "Lv2열림")
        Me.ImageList1.Images.SetKeyName(5, "Lv3닫힘")
        Me.ImageList1.Images.SetKeyName(6, "Lv3열림")
        Me.ImageList1.Images.SetKeyName(7, "변경내역")
        Me.ImageList1.Images.SetKeyName(8, "수리내역")
        Me.ImageList1.Images.SetKeyName(9, "대여내역")
        Me.ImageList1.Images.SetKeyName(10, "메모내역")
        '
        'lblState1
        '
        Me.lblState1.BackColor = System.Drawing.Color.Transparent
        Me.lblState1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblState1.ForeColor = System.Drawing.Color.Black
        Me.lblState1.Location = New System.Drawing.Point(102, 5)
        Me.lblState1.Name = "lblState1"
        Me.lblState1.Size = New System.Drawing.Size(248, 12)
        Me.lblState1.TabIndex = 76
        Me.lblState1.Text = "▣사용: 0  ▣수리: 0  ▣대여: 0..."
        Me.lblState1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblState1, "보유: 사용,수리,대여,불용상태")
        '
        'btnSlide
        '
        Me.btnSlide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSlide.BackColor = System.Drawing.SystemColors.Control
        Me.btnSlide.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSlide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSlide.Location = New System.Drawing.Point(815, 92)
        Me.btnSlide.Name = "btnSlide"
        Me.btnSlide.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSlide.Size = New System.Drawing.Size(77, 23)
        Me.btnSlide.TabIndex = 95
        Me.btnSlide.Text = "↑"
        Me.ToolTip1.SetToolTip(Me.btnSlide, "영역 접기/펴기")
        Me.btnSlide.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(200, 9)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(147, 21)
        Me.txtFind.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtFind, "<검색팁>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. 검색어 앞에 NOT을 붙이면 부정검색이 됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예: NOT 컴퓨터" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. 공란검색은 작은따옴표 2개(" & Global.Microsoft.VisualBasic.ChrW(39) & Global.Microsoft.VisualBasic.ChrW(39) & ")를 입력하면 됩니다.")
        '
        'btnQuery2
        '
        Me.btnQuery2.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery2.Image = CType(resources.GetObject("btnQuery2.Image"), System.Drawing.Image)
        Me.btnQuery2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery2.Location = New System.Drawing.Point(3, 3)
        Me.btnQuery2.Name = "btnQuery2"
        Me.btnQuery2.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery2.Size = New System.Drawing.Size(28, 30)
        Me.btnQuery2.TabIndex = 5
        Me.btnQuery2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnQuery2, "새로고침")
        Me.btnQuery2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabMain)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlPic)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1141, 630)
        Me.SplitContainer1.SplitterDistance = 240
        Me.SplitContainer1.TabIndex = 10
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tpgItem)
        Me.tabMain.Controls.Add(Me.tpgZone)
        Me.tabMain.Controls.Add(Me.tpgDept)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.HotTrack = True
        Me.tabMain.ItemSize = New System.Drawing.Size(70, 24)
        Me.tabMain.Location = New System.Drawing.Point(0, 38)
        Me.tabMain.Multiline = True
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(236, 402)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMain.TabIndex = 12
        '
        'tpgItem
        '
        Me.tpgItem.Controls.Add(Me.tvItems)
        Me.tpgItem.Location = New System.Drawing.Point(4, 28)
        Me.tpgItem.Name = "tpgItem"
        Me.tpgItem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgItem.Size = New System.Drawing.Size(228, 370)
        Me.tpgItem.TabIndex = 0
        Me.tpgItem.Tag = "I000000000"
        Me.tpgItem.Text = "품목별"
        Me.tpgItem.UseVisualStyleBackColor = True
        '
        'tvItems
        '
        Me.tvItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvItems.HideSelection = False
        Me.tvItems.ImageKey = "Lv3닫힘"
        Me.tvItems.ImageList = Me.ImageList1
        Me.tvItems.Location = New System.Drawing.Point(3, 3)
        Me.tvItems.Name = "tvItems"
        Me.tvItems.SelectedImageKey = "Lv2열림"
        Me.tvItems.Size = New System.Drawing.Size(222, 364)
        Me.tvItems.TabIndex = 0
        '
        'tpgZone
        '
        Me.tpgZone.Location = New System.Drawing.Point(4, 28)
        Me.tpgZone.Name = "tpgZone"
        Me.tpgZone.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgZone.Size = New System.Drawing.Size(228, 370)
        Me.tpgZone.TabIndex = 1
        Me.tpgZone.Tag = "Z000000000"
        Me.tpgZone.Text = "위치별"
        Me.tpgZone.UseVisualStyleBackColor = True
        '
        'tpgDept
        '
        Me.tpgDept.Location = New System.Drawing.Point(4, 28)
        Me.tpgDept.Name = "tpgDept"
        Me.tpgDept.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDept.Size = New System.Drawing.Size(228, 370)
        Me.tpgDept.TabIndex = 2
        Me.tpgDept.Tag = "D000000000"
        Me.tpgDept.Text = "부서별"
        Me.tpgDept.UseVisualStyleBackColor = True
        '
        'pnlPic
        '
        Me.pnlPic.Controls.Add(Me.optPic6)
        Me.pnlPic.Controls.Add(Me.optPic5)
        Me.pnlPic.Controls.Add(Me.btnPicZoom)
        Me.pnlPic.Controls.Add(Me.optPic4)
        Me.pnlPic.Controls.Add(Me.optPic3)
        Me.pnlPic.Controls.Add(Me.optPic2)
        Me.pnlPic.Controls.Add(Me.optPic1)
        Me.pnlPic.Controls.Add(Me.pic1)
        Me.pnlPic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPic.Location = New System.Drawing.Point(0, 440)
        Me.pnlPic.Name = "pnlPic"
        Me.pnlPic.Size = New System.Drawing.Size(236, 186)
        Me.pnlPic.TabIndex = 100
        '
        'optPic6
        '
        Me.optPic6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic6.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic6.AutoSize = True
        Me.optPic6.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic6.Location = New System.Drawing.Point(204, 160)
        Me.optPic6.Name = "optPic6"
        Me.optPic6.Size = New System.Drawing.Size(25, 24)
        Me.optPic6.TabIndex = 105
        Me.optPic6.Text = "6"
        Me.optPic6.UseVisualStyleBackColor = True
        '
        'optPic5
        '
        Me.optPic5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic5.AutoSize = True
        Me.optPic5.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic5.Location = New System.Drawing.Point(174, 160)
        Me.optPic5.Name = "optPic5"
        Me.optPic5.Size = New System.Drawing.Size(25, 24)
        Me.optPic5.TabIndex = 104
        Me.optPic5.Text = "5"
        Me.optPic5.UseVisualStyleBackColor = True
        '
        'btnPicZoom
        '
        Me.btnPicZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPicZoom.BackColor = System.Drawing.SystemColors.Control
        Me.btnPicZoom.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPicZoom.Image = CType(resources.GetObject("btnPicZoom.Image"), System.Drawing.Image)
        Me.btnPicZoom.Location = New System.Drawing.Point(4, 156)
        Me.btnPicZoom.Name = "btnPicZoom"
        Me.btnPicZoom.Padding = New System.Windows.Forms.Padding(2)
        Me.btnPicZoom.Size = New System.Drawing.Size(40, 28)
        Me.btnPicZoom.TabIndex = 96
        Me.btnPicZoom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPicZoom.UseVisualStyleBackColor = True
        '
        'optPic4
        '
        Me.optPic4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic4.AutoSize = True
        Me.optPic4.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic4.Location = New System.Drawing.Point(143, 160)
        Me.optPic4.Name = "optPic4"
        Me.optPic4.Size = New System.Drawing.Size(25, 24)
        Me.optPic4.TabIndex = 103
        Me.optPic4.Text = "4"
        Me.optPic4.UseVisualStyleBackColor = True
        '
        'optPic3
        '
        Me.optPic3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic3.AutoSize = True
        Me.optPic3.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic3.Location = New System.Drawing.Point(112, 160)
        Me.optPic3.Name = "optPic3"
        Me.optPic3.Size = New System.Drawing.Size(25, 24)
        Me.optPic3.TabIndex = 102
        Me.optPic3.Text = "3"
        Me.optPic3.UseVisualStyleBackColor = True
        '
        'optPic2
        '
        Me.optPic2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic2.AutoSize = True
        Me.optPic2.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic2.Location = New System.Drawing.Point(81, 160)
        Me.optPic2.Name = "optPic2"
        Me.optPic2.Size = New System.Drawing.Size(25, 24)
        Me.optPic2.TabIndex = 101
        Me.optPic2.Text = "2"
        Me.optPic2.UseVisualStyleBackColor = True
        '
        'optPic1
        '
        Me.optPic1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPic1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPic1.AutoSize = True
        Me.optPic1.Checked = True
        Me.optPic1.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optPic1.Location = New System.Drawing.Point(50, 160)
        Me.optPic1.Name = "optPic1"
        Me.optPic1.Size = New System.Drawing.Size(25, 24)
        Me.optPic1.TabIndex = 100
        Me.optPic1.TabStop = True
        Me.optPic1.Tag = "1"
        Me.optPic1.Text = "1"
        Me.optPic1.UseVisualStyleBackColor = True
        '
        'pic1
        '
        Me.pic1.BackColor = System.Drawing.Color.White
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.ErrorImage = CType(resources.GetObject("pic1.ErrorImage"), System.Drawing.Image)
        Me.pic1.Location = New System.Drawing.Point(0, 0)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(236, 186)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic1.TabIndex = 95
        Me.pic1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnQuery2)
        Me.Panel1.Controls.Add(Me.lblParentPath)
        Me.Panel1.Controls.Add(Me.picStar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 38)
        Me.Panel1.TabIndex = 58
        '
        'lblParentPath
        '
        Me.lblParentPath.AutoSize = True
        Me.lblParentPath.BackColor = System.Drawing.Color.Transparent
        Me.lblParentPath.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblParentPath.ForeColor = System.Drawing.Color.Yellow
        Me.lblParentPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblParentPath.Location = New System.Drawing.Point(48, 14)
        Me.lblParentPath.Name = "lblParentPath"
        Me.lblParentPath.Size = New System.Drawing.Size(31, 12)
        Me.lblParentPath.TabIndex = 0
        Me.lblParentPath.Text = "전체"
        Me.lblParentPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picStar1
        '
        Me.picStar1.BackColor = System.Drawing.Color.Transparent
        Me.picStar1.Image = My.Resources.Resources.점_파랑_빅
        Me.picStar1.Location = New System.Drawing.Point(32, 11)
        Me.picStar1.Name = "picStar1"
        Me.picStar1.Size = New System.Drawing.Size(16, 16)
        Me.picStar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStar1.TabIndex = 1
        Me.picStar1.TabStop = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgList)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlDetailSub)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlTop2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlTop1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.tabDetails)
        Me.SplitContainer2.Size = New System.Drawing.Size(897, 630)
        Me.SplitContainer2.SplitterDistance = 348
        Me.SplitContainer2.TabIndex = 0
        '
        'dgList
        '
        Me.dgList.AllowDrop = True
        Me.dgList.AllowUserToOrderColumns = True
        Me.dgList.AllowUserToAddRows = False
        Me.dgList.BorderStyle = System.Windows.Forms.BorderStyle.None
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
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colChk, Me.code, Me.itemname, Me.assetname, Me.modelname, Me.serialno, Me.spec, Me.buydate, Me.buyamount, Me.deptname, Me.zonename, Me.offrname, Me.username, Me.compname, Me.usestat_name, Me.bcode, Me.bigo, Me.ufield1, Me.ufield2, Me.ufield3, Me.ufield4, Me.ufield5, Me.ufield6, Me.ufield7, Me.ufield8, Me.usestat})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 98)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgList.Size = New System.Drawing.Size(893, 131)
        Me.dgList.TabIndex = 0
        '
        'colChk
        '
        Me.colChk.DataPropertyName = "colChk"
        Me.colChk.Frozen = True
        Me.colChk.HeaderText = " "
        Me.colChk.Name = "colChk"
        Me.colChk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colChk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colChk.Width = 20
        '
        'code
        '
        Me.code.DataPropertyName = "code"
        Me.code.Frozen = True
        Me.code.HeaderText = "코드"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'itemname
        '
        Me.itemname.DataPropertyName = "itemname"
        Me.itemname.HeaderText = "품목"
        Me.itemname.Name = "itemname"
        '
        'assetname
        '
        Me.assetname.DataPropertyName = "assetname"
        Me.assetname.HeaderText = "자산명"
        Me.assetname.Name = "assetname"
        '
        'modelname
        '
        Me.modelname.DataPropertyName = "modelname"
        Me.modelname.HeaderText = "모델명"
        Me.modelname.Name = "modelname"
        '
        'serialno
        '
        Me.serialno.DataPropertyName = "serialno"
        Me.serialno.HeaderText = "시리얼"
        Me.serialno.Name = "serialno"
        '
        'spec
        '
        Me.spec.DataPropertyName = "spec"
        Me.spec.HeaderText = "규격"
        Me.spec.Name = "spec"
        '
        'buydate
        '
        Me.buydate.DataPropertyName = "buydate"
        Me.buydate.HeaderText = "취득일자"
        Me.buydate.Name = "buydate"
        '
        'buyamount
        '
        Me.buyamount.DataPropertyName = "buyamount"
        Me.buyamount.HeaderText = "취득가액"
        Me.buyamount.Name = "buyamount"
        '
        'deptname
        '
        Me.deptname.DataPropertyName = "deptname"
        Me.deptname.HeaderText = "부서"
        Me.deptname.Name = "deptname"
        '
        'zonename
        '
        Me.zonename.DataPropertyName = "zonename"
        Me.zonename.HeaderText = "위치"
        Me.zonename.Name = "zonename"
        '
        'offrname
        '
        Me.offrname.DataPropertyName = "offrname"
        Me.offrname.HeaderText = "담당자"
        Me.offrname.Name = "offrname"
        '
        'username
        '
        Me.username.DataPropertyName = "username"
        Me.username.HeaderText = "사용자"
        Me.username.Name = "username"
        '
        'compname
        '
        Me.compname.DataPropertyName = "compname"
        Me.compname.HeaderText = "구매처"
        Me.compname.Name = "compname"
        '
        'usestat_name
        '
        Me.usestat_name.DataPropertyName = "usestat_name"
        Me.usestat_name.HeaderText = "사용상태"
        Me.usestat_name.Name = "usestat_name"
        '
        'bcode
        '
        Me.bcode.DataPropertyName = "bcode"
        Me.bcode.HeaderText = "바코드"
        Me.bcode.Name = "bcode"
        '
        'bigo
        '
        Me.bigo.DataPropertyName = "bigo"
        Me.bigo.HeaderText = "비고"
        Me.bigo.Name = "bigo"
        '
        'ufield1
        '
        Me.ufield1.DataPropertyName = "ufield1"
        Me.ufield1.HeaderText = "추가항목1"
        Me.ufield1.Name = "ufield1"
        '
        'ufield2
        '
        Me.ufield2.DataPropertyName = "ufield2"
        Me.ufield2.HeaderText = "추가항목2"
        Me.ufield2.Name = "ufield2"
        '
        'ufield3
        '
        Me.ufield3.DataPropertyName = "ufield3"
        Me.ufield3.HeaderText = "추가항목3"
        Me.ufield3.Name = "ufield3"
        '
        'ufield4
        '
        Me.ufield4.DataPropertyName = "ufield4"
        Me.ufield4.HeaderText = "추가항목4"
        Me.ufield4.Name = "ufield4"
        '
        'ufield5
        '
        Me.ufield5.DataPropertyName = "ufield5"
        Me.ufield5.HeaderText = "추가항목5"
        Me.ufield5.Name = "ufield5"
        '
        'ufield6
        '
        Me.ufield6.DataPropertyName = "ufield6"
        Me.ufield6.HeaderText = "추가항목6"
        Me.ufield6.Name = "ufield6"
        '
        'ufield7
        '
        Me.ufield7.DataPropertyName = "ufield7"
        Me.ufield7.HeaderText = "추가항목7"
        Me.ufield7.Name = "ufield7"
        '
        'ufield8
        '
        Me.ufield8.DataPropertyName = "ufield8"
        Me.ufield8.HeaderText = "추가항목8"
        Me.ufield8.Name = "ufield8"
        '
        'usestat
        '
        Me.usestat.DataPropertyName = "usestat"
        Me.usestat.HeaderText = "사용상태코드"
        Me.usestat.Name = "usestat"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chkLeaveBcode)
        Me.Panel6.Controls.Add(Me.chkAll)
        Me.Panel6.Controls.Add(Me.chkCellMode)
        Me.Panel6.Controls.Add(Me.lblState1)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 76)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(893, 22)
        Me.Panel6.TabIndex = 97
        '
        'chkLeaveBcode
        '
        Me.chkLeaveBcode.AutoSize = True
        Me.chkLeaveBcode.Location = New System.Drawing.Point(358, 3)
        Me.chkLeaveBcode.Name = "chkLeaveBcode"
        Me.chkLeaveBcode.Size = New System.Drawing.Size(120, 16)
        Me.chkLeaveBcode.TabIndex = 85
        Me.chkLeaveBcode.Text = "조회 시 내역 유지"
        Me.chkLeaveBcode.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(8, 4)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(72, 16)
        Me.chkAll.TabIndex = 84
        Me.chkAll.Text = "전체선택"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'chkCellMode
        '
        Me.chkCellMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCellMode.AutoSize = True
        Me.chkCellMode.BackColor = System.Drawing.Color.Transparent
        Me.chkCellMode.ForeColor = System.Drawing.Color.Black
        Me.chkCellMode.Location = New System.Drawing.Point(809, 4)
        Me.chkCellMode.Name = "chkCellMode"
        Me.chkCellMode.Size = New System.Drawing.Size(60, 16)
        Me.chkCellMode.TabIndex = 83
        Me.chkCellMode.TabStop = False
        Me.chkCellMode.Text = "셀모드"
        Me.chkCellMode.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(515, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 12)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "    합계금액:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(591, 5)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(11, 12)
        Me.lblTotal.TabIndex = 72
        Me.lblTotal.Text = "0"
        '
        'pnlDetailSub
        '
        Me.pnlDetailSub.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlDetailSub.Controls.Add(Me.lblufield8)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle8)
        Me.pnlDetailSub.Controls.Add(Me.lblufield7)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle7)
        Me.pnlDetailSub.Controls.Add(Me.lblufield6)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle6)
        Me.pnlDetailSub.Controls.Add(Me.lblufield5)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle5)
        Me.pnlDetailSub.Controls.Add(Me.btnSlide)
        Me.pnlDetailSub.Controls.Add(Me.Label7)
        Me.pnlDetailSub.Controls.Add(Me.lblCode)
        Me.pnlDetailSub.Controls.Add(Me.lblItem)
        Me.pnlDetailSub.Controls.Add(Me.Label10)
        Me.pnlDetailSub.Controls.Add(Me.lblBigo)
        Me.pnlDetailSub.Controls.Add(Me.Label16)
        Me.pnlDetailSub.Controls.Add(Me.lblufield4)
        Me.pnlDetailSub.Controls.Add(Me.lblAssetStat)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle4)
        Me.pnlDetailSub.Controls.Add(Me.lblufield3)
        Me.pnlDetailSub.Controls.Add(Me.lblDept)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle3)
        Me.pnlDetailSub.Controls.Add(Me.Label2)
        Me.pnlDetailSub.Controls.Add(Me.lblufield2)
        Me.pnlDetailSub.Controls.Add(Me.lblBarcode)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle2)
        Me.pnlDetailSub.Controls.Add(Me.lblName)
        Me.pnlDetailSub.Controls.Add(Me.lblufield1)
        Me.pnlDetailSub.Controls.Add(Me.lblItemTitle1)
        Me.pnlDetailSub.Controls.Add(Me.Label17)
        Me.pnlDetailSub.Controls.Add(Me.Label18)
        Me.pnlDetailSub.Controls.Add(Me.lblBuyDate)
        Me.pnlDetailSub.Controls.Add(Me.Label11)
        Me.pnlDetailSub.Controls.Add(Me.lblRenItem1)
        Me.pnlDetailSub.Controls.Add(Me.lblCust)
        Me.pnlDetailSub.Controls.Add(Me.Label14)
        Me.pnlDetailSub.Controls.Add(Me.Label9)
        Me.pnlDetailSub.Controls.Add(Me.Label13)
        Me.pnlDetailSub.Controls.Add(Me.lblBuyAmount)
        Me.pnlDetailSub.Controls.Add(Me.lblUser)
        Me.pnlDetailSub.Controls.Add(Me.Label8)
        Me.pnlDetailSub.Controls.Add(Me.Label15)
        Me.pnlDetailSub.Controls.Add(Me.lblModel)
        Me.pnlDetailSub.Controls.Add(Me.lblOffr)
        Me.pnlDetailSub.Controls.Add(Me.lblRenItem3)
        Me.pnlDetailSub.Controls.Add(Me.lblZone)
        Me.pnlDetailSub.Controls.Add(Me.lblSerial)
        Me.pnlDetailSub.Controls.Add(Me.Label12)
        Me.pnlDetailSub.Controls.Add(Me.lblRenItem2)
        Me.pnlDetailSub.Controls.Add(Me.lblSpec)
        Me.pnlDetailSub.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDetailSub.Location = New System.Drawing.Point(0, 229)
        Me.pnlDetailSub.Name = "pnlDetailSub"
        Me.pnlDetailSub.Size = New System.Drawing.Size(893, 115)
        Me.pnlDetailSub.TabIndex = 96
        '
        'lblufield8
        '
        Me.lblufield8.AutoSize = True
        Me.lblufield8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield8.Location = New System.Drawing.Point(750, 19)
        Me.lblufield8.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield8.Name = "lblufield8"
        Me.lblufield8.Size = New System.Drawing.Size(48, 12)
        Me.lblufield8.TabIndex = 103
        Me.lblufield8.Text = "Label19"
        '
        'lblItemTitle8
        '
        Me.lblItemTitle8.AutoSize = True
        Me.lblItemTitle8.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle8.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle8.Image = CType(resources.GetObject("lblItemTitle8.Image"), System.Drawing.Image)
        Me.lblItemTitle8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle8.Location = New System.Drawing.Point(678, 19)
        Me.lblItemTitle8.Name = "lblItemTitle8"
        Me.lblItemTitle8.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle8.TabIndex = 102
        Me.lblItemTitle8.Text = "  추가항목8:"
        Me.lblItemTitle8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield7
        '
        Me.lblufield7.AutoSize = True
        Me.lblufield7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield7.Location = New System.Drawing.Point(750, 3)
        Me.lblufield7.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield7.Name = "lblufield7"
        Me.lblufield7.Size = New System.Drawing.Size(48, 12)
        Me.lblufield7.TabIndex = 101
        Me.lblufield7.Text = "Label19"
        '
        'lblItemTitle7
        '
        Me.lblItemTitle7.AutoSize = True
        Me.lblItemTitle7.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle7.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle7.Image = CType(resources.GetObject("lblItemTitle7.Image"), System.Drawing.Image)
        Me.lblItemTitle7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle7.Location = New System.Drawing.Point(678, 3)
        Me.lblItemTitle7.Name = "lblItemTitle7"
        Me.lblItemTitle7.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle7.TabIndex = 100
        Me.lblItemTitle7.Text = "  추가항목7:"
        Me.lblItemTitle7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield6
        '
        Me.lblufield6.AutoSize = True
        Me.lblufield6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield6.Location = New System.Drawing.Point(572, 98)
        Me.lblufield6.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield6.Name = "lblufield6"
        Me.lblufield6.Size = New System.Drawing.Size(48, 12)
        Me.lblufield6.TabIndex = 99
        Me.lblufield6.Text = "Label19"
        '
        'lblItemTitle6
        '
        Me.lblItemTitle6.AutoSize = True
        Me.lblItemTitle6.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle6.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle6.Image = CType(resources.GetObject("lblItemTitle6.Image"), System.Drawing.Image)
        Me.lblItemTitle6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle6.Location = New System.Drawing.Point(500, 98)
        Me.lblItemTitle6.Name = "lblItemTitle6"
        Me.lblItemTitle6.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle6.TabIndex = 98
        Me.lblItemTitle6.Text = "  추가항목6:"
        Me.lblItemTitle6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield5
        '
        Me.lblufield5.AutoSize = True
        Me.lblufield5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield5.Location = New System.Drawing.Point(572, 83)
        Me.lblufield5.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield5.Name = "lblufield5"
        Me.lblufield5.Size = New System.Drawing.Size(48, 12)
        Me.lblufield5.TabIndex = 97
        Me.lblufield5.Text = "Label19"
        '
        'lblItemTitle5
        '
        Me.lblItemTitle5.AutoSize = True
        Me.lblItemTitle5.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle5.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle5.Image = CType(resources.GetObject("lblItemTitle5.Image"), System.Drawing.Image)
        Me.lblItemTitle5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle5.Location = New System.Drawing.Point(500, 83)
        Me.lblItemTitle5.Name = "lblItemTitle5"
        Me.lblItemTitle5.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle5.TabIndex = 96
        Me.lblItemTitle5.Text = "  추가항목5:"
        Me.lblItemTitle5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 12)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "  자산코드:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(77, 3)
        Me.lblCode.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(48, 12)
        Me.lblCode.TabIndex = 82
        Me.lblCode.Text = "Label19"
        '
        'lblItem
        '
        Me.lblItem.AutoSize = True
        Me.lblItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblItem.Location = New System.Drawing.Point(77, 19)
        Me.lblItem.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(48, 12)
        Me.lblItem.TabIndex = 71
        Me.lblItem.Text = "Label19"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 12)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "  품    목:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBigo
        '
        Me.lblBigo.AutoSize = True
        Me.lblBigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBigo.Location = New System.Drawing.Point(334, 98)
        Me.lblBigo.Name = "lblBigo"
        Me.lblBigo.Size = New System.Drawing.Size(48, 12)
        Me.lblBigo.TabIndex = 78
        Me.lblBigo.Text = "Label19"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(265, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 12)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "  사용상태:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield4
        '
        Me.lblufield4.AutoSize = True
        Me.lblufield4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield4.Location = New System.Drawing.Point(572, 67)
        Me.lblufield4.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield4.Name = "lblufield4"
        Me.lblufield4.Size = New System.Drawing.Size(48, 12)
        Me.lblufield4.TabIndex = 94
        Me.lblufield4.Text = "Label19"
        '
        'lblAssetStat
        '
        Me.lblAssetStat.AutoSize = True
        Me.lblAssetStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAssetStat.Location = New System.Drawing.Point(334, 3)
        Me.lblAssetStat.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblAssetStat.Name = "lblAssetStat"
        Me.lblAssetStat.Size = New System.Drawing.Size(48, 12)
        Me.lblAssetStat.TabIndex = 83
        Me.lblAssetStat.Text = "Label19"
        '
        'lblItemTitle4
        '
        Me.lblItemTitle4.AutoSize = True
        Me.lblItemTitle4.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle4.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle4.Image = CType(resources.GetObject("lblItemTitle4.Image"), System.Drawing.Image)
        Me.lblItemTitle4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle4.Location = New System.Drawing.Point(500, 67)
        Me.lblItemTitle4.Name = "lblItemTitle4"
        Me.lblItemTitle4.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle4.TabIndex = 93
        Me.lblItemTitle4.Text = "  추가항목4:"
        Me.lblItemTitle4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield3
        '
        Me.lblufield3.AutoSize = True
        Me.lblufield3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield3.Location = New System.Drawing.Point(572, 50)
        Me.lblufield3.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield3.Name = "lblufield3"
        Me.lblufield3.Size = New System.Drawing.Size(48, 12)
        Me.lblufield3.TabIndex = 92
        Me.lblufield3.Text = "Label19"
        '
        'lblDept
        '
        Me.lblDept.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDept.Location = New System.Drawing.Point(334, 35)
        Me.lblDept.Name = "lblDept"
        Me.lblDept.Size = New System.Drawing.Size(93, 12)
        Me.lblDept.TabIndex = 81
        Me.lblDept.Text = "Label19"
        '
        'lblItemTitle3
        '
        Me.lblItemTitle3.AutoSize = True
        Me.lblItemTitle3.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle3.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle3.Image = CType(resources.GetObject("lblItemTitle3.Image"), System.Drawing.Image)
        Me.lblItemTitle3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle3.Location = New System.Drawing.Point(500, 50)
        Me.lblItemTitle3.Name = "lblItemTitle3"
        Me.lblItemTitle3.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle3.TabIndex = 91
        Me.lblItemTitle3.Text = "  추가항목3:"
        Me.lblItemTitle3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "  자 산 명:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblufield2
        '
        Me.lblufield2.AutoSize = True
        Me.lblufield2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield2.Location = New System.Drawing.Point(572, 34)
        Me.lblufield2.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield2.Name = "lblufield2"
        Me.lblufield2.Size = New System.Drawing.Size(48, 12)
        Me.lblufield2.TabIndex = 90
        Me.lblufield2.Text = "Label19"
        '
        'lblBarcode
        '
        Me.lblBarcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBarcode.Location = New System.Drawing.Point(334, 19)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(93, 12)
        Me.lblBarcode.TabIndex = 80
        Me.lblBarcode.Text = "Label19"
        '
        'lblItemTitle2
        '
        Me.lblItemTitle2.AutoSize = True
        Me.lblItemTitle2.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle2.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle2.Image = CType(resources.GetObject("lblItemTitle2.Image"), System.Drawing.Image)
        Me.lblItemTitle2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle2.Location = New System.Drawing.Point(500, 34)
        Me.lblItemTitle2.Name = "lblItemTitle2"
        Me.lblItemTitle2.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle2.TabIndex = 89
        Me.lblItemTitle2.Text = "  추가항목2:"
        Me.lblItemTitle2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(77, 35)
        Me.lblName.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 12)
        Me.lblName.TabIndex = 72
        Me.lblName.Text = "Label19"
        '
        'lblufield1
        '
        Me.lblufield1.AutoSize = True
        Me.lblufield1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblufield1.Location = New System.Drawing.Point(572, 19)
        Me.lblufield1.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblufield1.Name = "lblufield1"
        Me.lblufield1.Size = New System.Drawing.Size(48, 12)
        Me.lblufield1.TabIndex = 88
        Me.lblufield1.Text = "Label19"
        '
        'lblItemTitle1
        '
        Me.lblItemTitle1.AutoSize = True
        Me.lblItemTitle1.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblItemTitle1.ForeColor = System.Drawing.Color.White
        Me.lblItemTitle1.Image = CType(resources.GetObject("lblItemTitle1.Image"), System.Drawing.Image)
        Me.lblItemTitle1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemTitle1.Location = New System.Drawing.Point(500, 19)
        Me.lblItemTitle1.Name = "lblItemTitle1"
        Me.lblItemTitle1.Size = New System.Drawing.Size(77, 12)
        Me.lblItemTitle1.TabIndex = 87
        Me.lblItemTitle1.Text = "  추가항목1:"
        Me.lblItemTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(265, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 12)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "  바 코 드:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(265, 98)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 12)
        Me.Label18.TabIndex = 68
        Me.Label18.Text = "  비    고:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuyDate
        '
        Me.lblBuyDate.AutoSize = True
        Me.lblBuyDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBuyDate.Location = New System.Drawing.Point(572, 3)
        Me.lblBuyDate.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblBuyDate.Name = "lblBuyDate"
        Me.lblBuyDate.Size = New System.Drawing.Size(48, 12)
        Me.lblBuyDate.TabIndex = 86
        Me.lblBuyDate.Text = "Label19"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(265, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 12)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "  부    서:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRenItem1
        '
        Me.lblRenItem1.AutoSize = True
        Me.lblRenItem1.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRenItem1.ForeColor = System.Drawing.Color.White
        Me.lblRenItem1.Image = CType(resources.GetObject("lblRenItem1.Image"), System.Drawing.Image)
        Me.lblRenItem1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem1.Location = New System.Drawing.Point(8, 50)
        Me.lblRenItem1.Name = "lblRenItem1"
        Me.lblRenItem1.Size = New System.Drawing.Size(71, 12)
        Me.lblRenItem1.TabIndex = 42
        Me.lblRenItem1.Text = "  모 델 명:"
        Me.lblRenItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCust
        '
        Me.lblCust.AutoSize = True
        Me.lblCust.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCust.Location = New System.Drawing.Point(77, 98)
        Me.lblCust.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblCust.Name = "lblCust"
        Me.lblCust.Size = New System.Drawing.Size(48, 12)
        Me.lblCust.TabIndex = 85
        Me.lblCust.Text = "Label19"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(265, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "  사 용 자:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(500, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 12)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "  취득일자:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(265, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 12)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "  담 당 자:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuyAmount
        '
        Me.lblBuyAmount.AutoSize = True
        Me.lblBuyAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBuyAmount.Location = New System.Drawing.Point(750, 35)
        Me.lblBuyAmount.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblBuyAmount.Name = "lblBuyAmount"
        Me.lblBuyAmount.Size = New System.Drawing.Size(48, 12)
        Me.lblBuyAmount.TabIndex = 76
        Me.lblBuyAmount.Text = "Label19"
        '
        'lblUser
        '
        Me.lblUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblUser.Location = New System.Drawing.Point(334, 83)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(93, 12)
        Me.lblUser.TabIndex = 84
        Me.lblUser.Text = "Label19"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(678, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 12)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "  취득가액:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 12)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "  구 매 처:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblModel.Location = New System.Drawing.Point(77, 50)
        Me.lblModel.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(48, 12)
        Me.lblModel.TabIndex = 73
        Me.lblModel.Text = "Label19"
        '
        'lblOffr
        '
        Me.lblOffr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOffr.Location = New System.Drawing.Point(334, 66)
        Me.lblOffr.Name = "lblOffr"
        Me.lblOffr.Size = New System.Drawing.Size(93, 12)
        Me.lblOffr.TabIndex = 83
        Me.lblOffr.Text = "Label19"
        '
        'lblRenItem3
        '
        Me.lblRenItem3.AutoSize = True
        Me.lblRenItem3.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRenItem3.ForeColor = System.Drawing.Color.White
        Me.lblRenItem3.Image = CType(resources.GetObject("lblRenItem3.Image"), System.Drawing.Image)
        Me.lblRenItem3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem3.Location = New System.Drawing.Point(8, 83)
        Me.lblRenItem3.Name = "lblRenItem3"
        Me.lblRenItem3.Size = New System.Drawing.Size(71, 12)
        Me.lblRenItem3.TabIndex = 46
        Me.lblRenItem3.Text = "  규    격:"
        Me.lblRenItem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZone
        '
        Me.lblZone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblZone.Location = New System.Drawing.Point(334, 50)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(93, 12)
        Me.lblZone.TabIndex = 82
        Me.lblZone.Text = "Label19"
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSerial.Location = New System.Drawing.Point(77, 66)
        Me.lblSerial.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(48, 12)
        Me.lblSerial.TabIndex = 74
        Me.lblSerial.Text = "Label19"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(265, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 12)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "  위    치:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRenItem2
        '
        Me.lblRenItem2.AutoSize = True
        Me.lblRenItem2.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRenItem2.ForeColor = System.Drawing.Color.White
        Me.lblRenItem2.Image = CType(resources.GetObject("lblRenItem2.Image"), System.Drawing.Image)
        Me.lblRenItem2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRenItem2.Location = New System.Drawing.Point(8, 66)
        Me.lblRenItem2.Name = "lblRenItem2"
        Me.lblRenItem2.Size = New System.Drawing.Size(71, 12)
        Me.lblRenItem2.TabIndex = 44
        Me.lblRenItem2.Text = "  시 리 얼:"
        Me.lblRenItem2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSpec
        '
        Me.lblSpec.AutoSize = True
        Me.lblSpec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSpec.Location = New System.Drawing.Point(77, 83)
        Me.lblSpec.MaximumSize = New System.Drawing.Size(180, 12)
        Me.lblSpec.Name = "lblSpec"
        Me.lblSpec.Size = New System.Drawing.Size(48, 12)
        Me.lblSpec.TabIndex = 75
        Me.lblSpec.Text = "Label19"
        '
        'pnlTop2
        '
        Me.pnlTop2.BackColor = System.Drawing.Color.White
        Me.pnlTop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop2.Controls.Add(Me.chkAutoBarcode)
        Me.pnlTop2.Controls.Add(Me.numCopies)
        Me.pnlTop2.Controls.Add(Me.Label3)
        Me.pnlTop2.Controls.Add(Me.Button1)
        Me.pnlTop2.Controls.Add(Me.Label6)
        Me.pnlTop2.Controls.Add(Me.btnBarCodePrint)
        Me.pnlTop2.Controls.Add(Me.btnQuery)
        Me.pnlTop2.Controls.Add(Me.cmbFindOP)
        Me.pnlTop2.Controls.Add(Me.txtFind)
        Me.pnlTop2.Controls.Add(Me.cmbFindKey)
        Me.pnlTop2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop2.Location = New System.Drawing.Point(0, 38)
        Me.pnlTop2.Name = "pnlTop2"
        Me.pnlTop2.Size = New System.Drawing.Size(893, 38)
        Me.pnlTop2.TabIndex = 58
        '
        'chkAutoBarcode
        '
        Me.chkAutoBarcode.AutoSize = True
        Me.chkAutoBarcode.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoBarcode.ForeColor = System.Drawing.Color.Black
        Me.chkAutoBarcode.Location = New System.Drawing.Point(534, 12)
        Me.chkAutoBarcode.Name = "chkAutoBarcode"
        Me.chkAutoBarcode.Size = New System.Drawing.Size(116, 16)
        Me.chkAutoBarcode.TabIndex = 89
        Me.chkAutoBarcode.Tag = "21"
        Me.chkAutoBarcode.Text = "바코드 자동 입력"
        Me.chkAutoBarcode.UseVisualStyleBackColor = False
        '
        'numCopies
        '
        Me.numCopies.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numCopies.Location = New System.Drawing.Point(736, 9)
        Me.numCopies.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCopies.Name = "numCopies"
        Me.numCopies.Size = New System.Drawing.Size(39, 21)
        Me.numCopies.TabIndex = 65
        Me.numCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Image = My.Resources.Resources.점_파랑_빅
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(657, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 14)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "     인쇄매수:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(433, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 63
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.점_파랑_빅
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(2, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 14)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "     검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBarCodePrint
        '
        Me.btnBarCodePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBarCodePrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnBarCodePrint.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBarCodePrint.Image = My.Resources.Resources.인쇄
        Me.btnBarCodePrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBarCodePrint.Location = New System.Drawing.Point(784, 3)
        Me.btnBarCodePrint.Name = "btnBarCodePrint"
        Me.btnBarCodePrint.Padding = New System.Windows.Forms.Padding(2)
        Me.btnBarCodePrint.Size = New System.Drawing.Size(103, 30)
        Me.btnBarCodePrint.TabIndex = 62
        Me.btnBarCodePrint.Text = "바코드 인쇄"
        Me.btnBarCodePrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBarCodePrint.UseVisualStyleBackColor = True
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(353, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'cmbFindOP
        '
        Me.cmbFindOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindOP.DropDownWidth = 42
        Me.cmbFindOP.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbFindOP.FormattingEnabled = True
        Me.cmbFindOP.Location = New System.Drawing.Point(154, 9)
        Me.cmbFindOP.Name = "cmbFindOP"
        Me.cmbFindOP.Size = New System.Drawing.Size(42, 20)
        Me.cmbFindOP.TabIndex = 4
        Me.cmbFindOP.TabStop = False
        '
        'cmbFindKey
        '
        Me.cmbFindKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindKey.FormattingEnabled = True
        Me.cmbFindKey.Location = New System.Drawing.Point(74, 9)
        Me.cmbFindKey.Name = "cmbFindKey"
        Me.cmbFindKey.Size = New System.Drawing.Size(77, 20)
        Me.cmbFindKey.TabIndex = 3
        Me.cmbFindKey.TabStop = False
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlTop1.BackgroundImage = CType(resources.GetObject("pnlTop1.BackgroundImage"), System.Drawing.Image)
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.btnSaveBarcodeTotal)
        Me.pnlTop1.Controls.Add(Me.pnlStateCheck)
        Me.pnlTop1.Controls.Add(Me.btnDataMainCopy)
        Me.pnlTop1.Controls.Add(Me.btnExcel)
        Me.pnlTop1.Controls.Add(Me.btnClose)
        Me.pnlTop1.Controls.Add(Me.btnDataMainDel)
        Me.pnlTop1.Controls.Add(Me.btnDataMainEdit)
        Me.pnlTop1.Controls.Add(Me.btnDataMainAdd)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(893, 38)
        Me.pnlTop1.TabIndex = 9
        '
        'btnSaveBarcodeTotal
        '
        Me.btnSaveBarcodeTotal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSaveBarcodeTotal.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveBarcodeTotal.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSaveBarcodeTotal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveBarcodeTotal.Location = New System.Drawing.Point(252, 4)
        Me.btnSaveBarcodeTotal.Name = "btnSaveBarcodeTotal"
        Me.btnSaveBarcodeTotal.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSaveBarcodeTotal.Size = New System.Drawing.Size(111, 30)
        Me.btnSaveBarcodeTotal.TabIndex = 87
        Me.btnSaveBarcodeTotal.Text = "바코드 일괄등록"
        Me.btnSaveBarcodeTotal.UseVisualStyleBackColor = True
        '
        'pnlStateCheck
        '
        Me.pnlStateCheck.BackColor = System.Drawing.Color.Transparent
        Me.pnlStateCheck.Controls.Add(Me.PictureBox1)
        Me.pnlStateCheck.Controls.Add(Me.Label1)
        Me.pnlStateCheck.Controls.Add(Me.chkState6)
        Me.pnlStateCheck.Controls.Add(Me.chkState5)
        Me.pnlStateCheck.Controls.Add(Me.chkState4)
        Me.pnlStateCheck.Controls.Add(Me.chkState3)
        Me.pnlStateCheck.Controls.Add(Me.chkState2)
        Me.pnlStateCheck.Controls.Add(Me.chkState1)
        Me.pnlStateCheck.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlStateCheck.Location = New System.Drawing.Point(0, 0)
        Me.pnlStateCheck.Name = "pnlStateCheck"
        Me.pnlStateCheck.Size = New System.Drawing.Size(246, 36)
        Me.pnlStateCheck.TabIndex = 86
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.점_파랑_빅
        Me.PictureBox1.Location = New System.Drawing.Point(4, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 90
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(21, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 12)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "보기옵션:"
        '
        'chkState6
        '
        Me.chkState6.AutoSize = True
        Me.chkState6.BackColor = System.Drawing.Color.Transparent
        Me.chkState6.Checked = True
        Me.chkState6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState6.ForeColor = System.Drawing.Color.White
        Me.chkState6.Location = New System.Drawing.Point(196, 19)
        Me.chkState6.Name = "chkState6"
        Me.chkState6.Size = New System.Drawing.Size(48, 16)
        Me.chkState6.TabIndex = 88
        Me.chkState6.Tag = "21"
        Me.chkState6.Text = "폐기"
        Me.chkState6.UseVisualStyleBackColor = False
        '
        'chkState5
        '
        Me.chkState5.AutoSize = True
        Me.chkState5.BackColor = System.Drawing.Color.Transparent
        Me.chkState5.Checked = True
        Me.chkState5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState5.ForeColor = System.Drawing.Color.White
        Me.chkState5.Location = New System.Drawing.Point(196, 2)
        Me.chkState5.Name = "chkState5"
        Me.chkState5.Size = New System.Drawing.Size(48, 16)
        Me.chkState5.TabIndex = 87
        Me.chkState5.Tag = "20"
        Me.chkState5.Text = "분실"
        Me.chkState5.UseVisualStyleBackColor = False
        '
        'chkState4
        '
        Me.chkState4.AutoSize = True
        Me.chkState4.BackColor = System.Drawing.Color.Transparent
        Me.chkState4.Checked = True
        Me.chkState4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState4.ForeColor = System.Drawing.Color.White
        Me.chkState4.Location = New System.Drawing.Point(142, 19)
        Me.chkState4.Name = "chkState4"
        Me.chkState4.Size = New System.Drawing.Size(48, 16)
        Me.chkState4.TabIndex = 86
        Me.chkState4.Tag = "12"
        Me.chkState4.Text = "불용"
        Me.chkState4.UseVisualStyleBackColor = False
        '
        'chkState3
        '
        Me.chkState3.AutoSize = True
        Me.chkState3.BackColor = System.Drawing.Color.Transparent
        Me.chkState3.Checked = True
        Me.chkState3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState3.ForeColor = System.Drawing.Color.White
        Me.chkState3.Location = New System.Drawing.Point(142, 2)
        Me.chkState3.Name = "chkState3"
        Me.chkState3.Size = New System.Drawing.Size(48, 16)
        Me.chkState3.TabIndex = 85
        Me.chkState3.Tag = "11"
        Me.chkState3.Text = "대여"
        Me.chkState3.UseVisualStyleBackColor = False
        '
        'chkState2
        '
        Me.chkState2.AutoSize = True
        Me.chkState2.BackColor = System.Drawing.Color.Transparent
        Me.chkState2.Checked = True
        Me.chkState2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState2.ForeColor = System.Drawing.Color.White
        Me.chkState2.Location = New System.Drawing.Point(88, 19)
        Me.chkState2.Name = "chkState2"
        Me.chkState2.Size = New System.Drawing.Size(48, 16)
        Me.chkState2.TabIndex = 84
        Me.chkState2.Tag = "10"
        Me.chkState2.Text = "수리"
        Me.chkState2.UseVisualStyleBackColor = False
        '
        'chkState1
        '
        Me.chkState1.AutoSize = True
        Me.chkState1.BackColor = System.Drawing.Color.Transparent
        Me.chkState1.Checked = True
        Me.chkState1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkState1.ForeColor = System.Drawing.Color.White
        Me.chkState1.Location = New System.Drawing.Point(88, 2)
        Me.chkState1.Name = "chkState1"
        Me.chkState1.Size = New System.Drawing.Size(48, 16)
        Me.chkState1.TabIndex = 83
        Me.chkState1.Tag = "0"
        Me.chkState1.Text = "사용"
        Me.chkState1.UseVisualStyleBackColor = False
        '
        'btnDataMainCopy
        '
        Me.btnDataMainCopy.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataMainCopy.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataMainCopy.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDataMainCopy.Image = My.Resources.Resources.복사
        Me.btnDataMainCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMainCopy.Location = New System.Drawing.Point(413, 4)
        Me.btnDataMainCopy.Name = "btnDataMainCopy"
        Me.btnDataMainCopy.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMainCopy.Size = New System.Drawing.Size(77, 30)
        Me.btnDataMainCopy.TabIndex = 82
        Me.btnDataMainCopy.Text = "복사^F2"
        Me.btnDataMainCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMainCopy.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(732, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(810, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDataMainDel
        '
        Me.btnDataMainDel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataMainDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataMainDel.Image = My.Resources.Resources.삭제
        Me.btnDataMainDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMainDel.Location = New System.Drawing.Point(652, 4)
        Me.btnDataMainDel.Name = "btnDataMainDel"
        Me.btnDataMainDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMainDel.Size = New System.Drawing.Size(77, 30)
        Me.btnDataMainDel.TabIndex = 7
        Me.btnDataMainDel.Text = "삭제 F4"
        Me.btnDataMainDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMainDel.UseVisualStyleBackColor = True
        '
        'btnDataMainEdit
        '
        Me.btnDataMainEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataMainEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataMainEdit.Image = My.Resources.Resources.수정
        Me.btnDataMainEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMainEdit.Location = New System.Drawing.Point(573, 4)
        Me.btnDataMainEdit.Name = "btnDataMainEdit"
        Me.btnDataMainEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMainEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataMainEdit.TabIndex = 6
        Me.btnDataMainEdit.Text = "수정 F3"
        Me.btnDataMainEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMainEdit.UseVisualStyleBackColor = True
        '
        'btnDataMainAdd
        '
        Me.btnDataMainAdd.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataMainAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataMainAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDataMainAdd.Image = My.Resources.Resources.추가
        Me.btnDataMainAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMainAdd.Location = New System.Drawing.Point(493, 4)
        Me.btnDataMainAdd.Name = "btnDataMainAdd"
        Me.btnDataMainAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMainAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataMainAdd.TabIndex = 5
        Me.btnDataMainAdd.Text = "추가 F2"
        Me.btnDataMainAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMainAdd.UseVisualStyleBackColor = True
        '
        'tabDetails
        '
        Me.tabDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDetails.Controls.Add(Me.TabPage1)
        Me.tabDetails.Controls.Add(Me.TabPage2)
        Me.tabDetails.Controls.Add(Me.TabPage3)
        Me.tabDetails.Controls.Add(Me.TabPage4)
        Me.tabDetails.ImageList = Me.ImageList1
        Me.tabDetails.ItemSize = New System.Drawing.Size(100, 24)
        Me.tabDetails.Location = New System.Drawing.Point(0, 0)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.SelectedIndex = 0
        Me.tabDetails.Size = New System.Drawing.Size(895, 276)
        Me.tabDetails.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabDetails.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.dgHistory)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.ImageKey = "변경내역"
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(887, 244)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "변경내역"
        '
        'dgHistory
        '
        Me.dgHistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgHistory.ColumnHeadersHeight = 24
        Me.dgHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.h_frstdttm, Me.h_histtype, Me.h_valold, Me.h_valnew, Me.h_username, Me.h_code})
        Me.dgHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHistory.EnableHeadersVisualStyles = False
        Me.dgHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgHistory.Name = "dgHistory"
        Me.dgHistory.RowHeadersWidth = 30
        Me.dgHistory.RowTemplate.Height = 23
        Me.dgHistory.Size = New System.Drawing.Size(881, 200)
        Me.dgHistory.TabIndex = 36
        '
        'h_frstdttm
        '
        Me.h_frstdttm.HeaderText = "변경일시"
        Me.h_frstdttm.Name = "h_frstdttm"
        Me.h_frstdttm.Width = 120
        '
        'h_histtype
        '
        Me.h_histtype.HeaderText = "변경구분"
        Me.h_histtype.Name = "h_histtype"
        '
        'h_valold
        '
        Me.h_valold.HeaderText = "변경전"
        Me.h_valold.Name = "h_valold"
        Me.h_valold.Width = 200
        '
        'h_valnew
        '
        Me.h_valnew.HeaderText = "변경후"
        Me.h_valnew.Name = "h_valnew"
        Me.h_valnew.Width = 200
        '
        'h_username
        '
        Me.h_username.HeaderText = "변경자"
        Me.h_username.Name = "h_username"
        Me.h_username.Width = 60
        '
        'h_code
        '
        Me.h_code.HeaderText = "code"
        Me.h_code.Name = "h_code"
        Me.h_code.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnDataHistoryDel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 203)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(881, 38)
        Me.Panel2.TabIndex = 58
        '
        'btnDataHistoryDel
        '
        Me.btnDataHistoryDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataHistoryDel.Image = My.Resources.Resources.삭제
        Me.btnDataHistoryDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataHistoryDel.Location = New System.Drawing.Point(3, 3)
        Me.btnDataHistoryDel.Name = "btnDataHistoryDel"
        Me.btnDataHistoryDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataHistoryDel.Size = New System.Drawing.Size(110, 30)
        Me.btnDataHistoryDel.TabIndex = 41
        Me.btnDataHistoryDel.Text = "변경내역 삭제"
        Me.btnDataHistoryDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataHistoryDel.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgRepair)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.ImageKey = "수리내역"
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(887, 244)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "수리내역"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgRepair
        '
        Me.dgRepair.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgRepair.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgRepair.ColumnHeadersHeight = 24
        Me.dgRepair.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgRepair.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.r_regdate, Me.r_regbigo, Me.r_enddate, Me.r_endbigo, Me.r_amount, Me.r_compname, Me.r_username, Me.r_code, Me.r_asetcode})
        Me.dgRepair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRepair.EnableHeadersVisualStyles = False
        Me.dgRepair.Location = New System.Drawing.Point(3, 3)
        Me.dgRepair.Name = "dgRepair"
        Me.dgRepair.RowHeadersWidth = 30
        Me.dgRepair.RowTemplate.Height = 23
        Me.dgRepair.Size = New System.Drawing.Size(881, 200)
        Me.dgRepair.TabIndex = 42
        '
        'r_regdate
        '
        Me.r_regdate.HeaderText = "요청일자"
        Me.r_regdate.Name = "r_regdate"
        Me.r_regdate.Width = 80
        '
        'r_regbigo
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.r_regbigo.DefaultCellStyle = DataGridViewCellStyle4
        Me.r_regbigo.HeaderText = "요청내용"
        Me.r_regbigo.Name = "r_regbigo"
        Me.r_regbigo.Width = 150
        '
        'r_enddate
        '
        Me.r_enddate.HeaderText = "수리일자"
        Me.r_enddate.Name = "r_enddate"
        Me.r_enddate.Width = 80
        '
        'r_endbigo
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.r_endbigo.DefaultCellStyle = DataGridViewCellStyle5
        Me.r_endbigo.HeaderText = "수리내용"
        Me.r_endbigo.Name = "r_endbigo"
        Me.r_endbigo.Width = 150
        '
        'r_amount
        '
        Me.r_amount.HeaderText = "수리금액"
        Me.r_amount.Name = "r_amount"
        Me.r_amount.Width = 80
        '
        'r_compname
        '
        Me.r_compname.HeaderText = "수리업체"
        Me.r_compname.Name = "r_compname"
        '
        'r_username
        '
        Me.r_username.HeaderText = "등록자"
        Me.r_username.Name = "r_username"
        Me.r_username.Width = 50
        '
        'r_code
        '
        Me.r_code.HeaderText = "code"
        Me.r_code.Name = "r_code"
        Me.r_code.Visible = False
        '
        'r_asetcode
        '
        Me.r_asetcode.HeaderText = "asetcode"
        Me.r_asetcode.Name = "r_asetcode"
        Me.r_asetcode.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnDataRepairAdd)
        Me.Panel3.Controls.Add(Me.btnDataRepairEnd)
        Me.Panel3.Controls.Add(Me.btnDataRepairDel)
        Me.Panel3.Controls.Add(Me.btnDataRepairEdit)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 203)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(881, 38)
        Me.Panel3.TabIndex = 58
        '
        'btnDataRepairAdd
        '
        Me.btnDataRepairAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataRepairAdd.Image = My.Resources.Resources.추가
        Me.btnDataRepairAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataRepairAdd.Location = New System.Drawing.Point(3, 3)
        Me.btnDataRepairAdd.Name = "btnDataRepairAdd"
        Me.btnDataRepairAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataRepairAdd.Size = New System.Drawing.Size(110, 30)
        Me.btnDataRepairAdd.TabIndex = 43
        Me.btnDataRepairAdd.Text = "수리요청 등록"
        Me.btnDataRepairAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataRepairAdd.UseVisualStyleBackColor = True
        '
        'btnDataRepairEnd
        '
        Me.btnDataRepairEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataRepairEnd.Image = My.Resources.Resources.선택
        Me.btnDataRepairEnd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataRepairEnd.Location = New System.Drawing.Point(235, 3)
        Me.btnDataRepairEnd.Name = "btnDataRepairEnd"
        Me.btnDataRepairEnd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataRepairEnd.Size = New System.Drawing.Size(110, 30)
        Me.btnDataRepairEnd.TabIndex = 46
        Me.btnDataRepairEnd.Text = "수 리  완 료 "
        Me.btnDataRepairEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataRepairEnd.UseVisualStyleBackColor = True
        '
        'btnDataRepairDel
        '
        Me.btnDataRepairDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataRepairDel.Image = My.Resources.Resources.삭제
        Me.btnDataRepairDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataRepairDel.Location = New System.Drawing.Point(351, 3)
        Me.btnDataRepairDel.Name = "btnDataRepairDel"
        Me.btnDataRepairDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataRepairDel.Size = New System.Drawing.Size(110, 30)
        Me.btnDataRepairDel.TabIndex = 44
        Me.btnDataRepairDel.Text = "수 리  삭 제 "
        Me.btnDataRepairDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataRepairDel.UseVisualStyleBackColor = True
        '
        'btnDataRepairEdit
        '
        Me.btnDataRepairEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataRepairEdit.Image = My.Resources.Resources.수정
        Me.btnDataRepairEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataRepairEdit.Location = New System.Drawing.Point(119, 3)
        Me.btnDataRepairEdit.Name = "btnDataRepairEdit"
        Me.btnDataRepairEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataRepairEdit.Size = New System.Drawing.Size(110, 30)
        Me.btnDataRepairEdit.TabIndex = 45
        Me.btnDataRepairEdit.Text = "수리요청 수정"
        Me.btnDataRepairEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataRepairEdit.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgLend)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.ImageKey = "대여내역"
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(887, 244)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "대여내역"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgLend
        '
        Me.dgLend.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgLend.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgLend.ColumnHeadersHeight = 24
        Me.dgLend.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgLend.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.l_regdate, Me.l_username, Me.l_compname, Me.l_regbigo, Me.l_enddate, Me.l_endbigo, Me.l_reguname, Me.l_code, Me.l_asetcode})
        Me.dgLend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLend.EnableHeadersVisualStyles = False
        Me.dgLend.Location = New System.Drawing.Point(3, 3)
        Me.dgLend.Name = "dgLend"
        Me.dgLend.RowHeadersWidth = 30
        Me.dgLend.RowTemplate.Height = 23
        Me.dgLend.Size = New System.Drawing.Size(881, 200)
        Me.dgLend.TabIndex = 47
        '
        'l_regdate
        '
        Me.l_regdate.HeaderText = "대여일자"
        Me.l_regdate.Name = "l_regdate"
        Me.l_regdate.Width = 80
        '
        'l_username
        '
        Me.l_username.HeaderText = "대여자"
        Me.l_username.Name = "l_username"
        Me.l_username.Width = 50
        '
        'l_compname
        '
        Me.l_compname.HeaderText = "대여업체"
        Me.l_compname.Name = "l_compname"
        '
        'l_regbigo
        '
        Me.l_regbigo.HeaderText = "대여메모"
        Me.l_regbigo.Name = "l_regbigo"
        Me.l_regbigo.Width = 150
        '
        'l_enddate
        '
        Me.l_enddate.HeaderText = "반납일자"
        Me.l_enddate.Name = "l_enddate"
        Me.l_enddate.Width = 80
        '
        'l_endbigo
        '
        Me.l_endbigo.HeaderText = "반납메모"
        Me.l_endbigo.Name = "l_endbigo"
        Me.l_endbigo.Width = 150
        '
        'l_reguname
        '
        Me.l_reguname.HeaderText = "등록자"
        Me.l_reguname.Name = "l_reguname"
        Me.l_reguname.Width = 50
        '
        'l_code
        '
        Me.l_code.HeaderText = "code"
        Me.l_code.Name = "l_code"
        Me.l_code.Visible = False
        '
        'l_asetcode
        '
        Me.l_asetcode.HeaderText = "asetcode"
        Me.l_asetcode.Name = "l_asetcode"
        Me.l_asetcode.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnDataLendAdd)
        Me.Panel4.Controls.Add(Me.btnDataLendDel)
        Me.Panel4.Controls.Add(Me.btnDataLendEdit)
        Me.Panel4.Controls.Add(Me.btnDataLendEnd)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 203)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(881, 38)
        Me.Panel4.TabIndex = 58
        '
        'btnDataLendAdd
        '
        Me.btnDataLendAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLendAdd.Image = My.Resources.Resources.추가
        Me.btnDataLendAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataLendAdd.Location = New System.Drawing.Point(3, 3)
        Me.btnDataLendAdd.Name = "btnDataLendAdd"
        Me.btnDataLendAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataLendAdd.Size = New System.Drawing.Size(88, 30)
        Me.btnDataLendAdd.TabIndex = 48
        Me.btnDataLendAdd.Text = "대여 등록"
        Me.btnDataLendAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataLendAdd.UseVisualStyleBackColor = True
        '
        'btnDataLendDel
        '
        Me.btnDataLendDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLendDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataLendDel.Image = My.Resources.Resources.삭제
        Me.btnDataLendDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataLendDel.Location = New System.Drawing.Point(285, 3)
        Me.btnDataLendDel.Name = "btnDataLendDel"
        Me.btnDataLendDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataLendDel.Size = New System.Drawing.Size(88, 30)
        Me.btnDataLendDel.TabIndex = 52
        Me.btnDataLendDel.Text = "대여 삭제"
        Me.btnDataLendDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataLendDel.UseVisualStyleBackColor = True
        '
        'btnDataLendEdit
        '
        Me.btnDataLendEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLendEdit.Image = My.Resources.Resources.수정
        Me.btnDataLendEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataLendEdit.Location = New System.Drawing.Point(97, 3)
        Me.btnDataLendEdit.Name = "btnDataLendEdit"
        Me.btnDataLendEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataLendEdit.Size = New System.Drawing.Size(88, 30)
        Me.btnDataLendEdit.TabIndex = 50
        Me.btnDataLendEdit.Text = "대여 수정"
        Me.btnDataLendEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataLendEdit.UseVisualStyleBackColor = True
        '
        'btnDataLendEnd
        '
        Me.btnDataLendEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLendEnd.Image = My.Resources.Resources.선택
        Me.btnDataLendEnd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataLendEnd.Location = New System.Drawing.Point(191, 3)
        Me.btnDataLendEnd.Name = "btnDataLendEnd"
        Me.btnDataLendEnd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataLendEnd.Size = New System.Drawing.Size(88, 30)
        Me.btnDataLendEnd.TabIndex = 51
        Me.btnDataLendEnd.Text = "반납 처리"
        Me.btnDataLendEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataLendEnd.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgMemo)
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.ImageKey = "메모내역"
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(887, 244)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "메모내역"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgMemo
        '
        Me.dgMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMemo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgMemo.ColumnHeadersHeight = 24
        Me.dgMemo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMemo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_regdate, Me.m_bigo, Me.m_username, Me.m_code})
        Me.dgMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMemo.EnableHeadersVisualStyles = False
        Me.dgMemo.Location = New System.Drawing.Point(3, 3)
        Me.dgMemo.Name = "dgMemo"
        Me.dgMemo.RowHeadersWidth = 30
        Me.dgMemo.RowTemplate.Height = 23
        Me.dgMemo.Size = New System.Drawing.Size(881, 200)
        Me.dgMemo.TabIndex = 38
        '
        'm_regdate
        '
        Me.m_regdate.HeaderText = "작성일자"
        Me.m_regdate.Name = "m_regdate"
        Me.m_regdate.Width = 80
        '
        'm_bigo
        '
        Me.m_bigo.HeaderText = "내용"
        Me.m_bigo.Name = "m_bigo"
        Me.m_bigo.Width = 580
        '
        'm_username
        '
        Me.m_username.HeaderText = "등록자"
        Me.m_username.Name = "m_username"
        Me.m_username.Width = 50
        '
        'm_code
        '
        Me.m_code.HeaderText = "code"
        Me.m_code.Name = "m_code"
        Me.m_code.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnDataMemoAdd)
        Me.Panel5.Controls.Add(Me.btnDataMemoEdit)
        Me.Panel5.Controls.Add(Me.btnDataMemoDel)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 203)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(881, 38)
        Me.Panel5.TabIndex = 58
        '
        'btnDataMemoAdd
        '
        Me.btnDataMemoAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataMemoAdd.Image = My.Resources.Resources.추가
        Me.btnDataMemoAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMemoAdd.Location = New System.Drawing.Point(3, 3)
        Me.btnDataMemoAdd.Name = "btnDataMemoAdd"
        Me.btnDataMemoAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMemoAdd.Size = New System.Drawing.Size(88, 30)
        Me.btnDataMemoAdd.TabIndex = 39
        Me.btnDataMemoAdd.Text = "메모 추가"
        Me.btnDataMemoAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMemoAdd.UseVisualStyleBackColor = True
        '
        'btnDataMemoEdit
        '
        Me.btnDataMemoEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataMemoEdit.Image = My.Resources.Resources.수정
        Me.btnDataMemoEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMemoEdit.Location = New System.Drawing.Point(98, 3)
        Me.btnDataMemoEdit.Name = "btnDataMemoEdit"
        Me.btnDataMemoEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMemoEdit.Size = New System.Drawing.Size(88, 30)
        Me.btnDataMemoEdit.TabIndex = 41
        Me.btnDataMemoEdit.Text = "메모 수정"
        Me.btnDataMemoEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMemoEdit.UseVisualStyleBackColor = True
        '
        'btnDataMemoDel
        '
        Me.btnDataMemoDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataMemoDel.Image = My.Resources.Resources.삭제
        Me.btnDataMemoDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataMemoDel.Location = New System.Drawing.Point(192, 3)
        Me.btnDataMemoDel.Name = "btnDataMemoDel"
        Me.btnDataMemoDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataMemoDel.Size = New System.Drawing.Size(88, 30)
        Me.btnDataMemoDel.TabIndex = 40
        Me.btnDataMemoDel.Text = "메모 삭제"
        Me.btnDataMemoDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataMemoDel.UseVisualStyleBackColor = True
        '
        'frmAssetsMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1141, 630)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmAssetsMast"
        Me.Text = "자산 관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tpgItem.ResumeLayout(False)
        Me.pnlPic.ResumeLayout(False)
        Me.pnlPic.PerformLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlDetailSub.ResumeLayout(False)
        Me.pnlDetailSub.PerformLayout()
        Me.pnlTop2.ResumeLayout(False)
        Me.pnlTop2.PerformLayout()
        CType(Me.numCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop1.ResumeLayout(False)
        Me.pnlStateCheck.ResumeLayout(False)
        Me.pnlStateCheck.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetails.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgRepair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgLend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
