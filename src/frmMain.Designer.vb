<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuBaseRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseDept = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBaseCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseAuth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOptionsDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptionsPC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetManage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetRptRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAssetHistoryRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetRepairRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetLendRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetMemoRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAssetCard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssetGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAssetSum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepreRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepreManage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepreRpt10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepreRpt20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDepreCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepreOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStocktakingRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStocktaking = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewVerUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuToolBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolOpenDBFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuToolimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPdaRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPdaExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPdaImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPdaRegist = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPdaInstall = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoteSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUnRegistApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowRoot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowCloseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuWindowCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowArrangeIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusDBPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStripDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolBaseItem = New System.Windows.Forms.ToolStripButton()
        Me.toolCust = New System.Windows.Forms.ToolStripButton()
        Me.toolUser = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolAsset = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolAssetRpt = New System.Windows.Forms.ToolStripButton()
        Me.toolAssetHistoryRpt = New System.Windows.Forms.ToolStripButton()
        Me.toolAssetRepairRpt = New System.Windows.Forms.ToolStripButton()
        Me.toolAssetLendRpt = New System.Windows.Forms.ToolStripButton()
        Me.toolAssetMemoRpt = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolExit = New System.Windows.Forms.ToolStripButton()
        Me.pnlDemo = New System.Windows.Forms.Panel()
        Me.lblDemoVer = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabForms = New System.Windows.Forms.TabControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlDemo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseRoot, Me.mnuAssetRoot, Me.mnuAssetRptRoot, Me.mnuDepreRoot, Me.mnuStocktakingRoot, Me.mnuToolRoot, Me.mnuPdaRoot, Me.mnuRemoteSupport, Me.mnuRegistRoot, Me.mnuWindowRoot, Me.mnuExit})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.mnuWindowRoot
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(770, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuBaseRoot
        '
        Me.mnuBaseRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseItem, Me.mnuBaseZone, Me.mnuBaseDept, Me.ToolStripSeparator2, Me.mnuBaseCustomer, Me.mnuBaseAuth, Me.mnuBaseUser, Me.ToolStripSeparator12, Me.mnuOptionsDB, Me.mnuOptionsPC})
        Me.mnuBaseRoot.Name = "mnuBaseRoot"
        Me.mnuBaseRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuBaseRoot.Text = "기초등록"
        '
        'mnuBaseItem
        '
        Me.mnuBaseItem.Image = CType(resources.GetObject("mnuBaseItem.Image"), System.Drawing.Image)
        Me.mnuBaseItem.Name = "mnuBaseItem"
        Me.mnuBaseItem.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseItem.Text = "품목관리"
        '
        'mnuBaseZone
        '
        Me.mnuBaseZone.Name = "mnuBaseZone"
        Me.mnuBaseZone.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseZone.Text = "위치관리"
        '
        'mnuBaseDept
        '
        Me.mnuBaseDept.Name = "mnuBaseDept"
        Me.mnuBaseDept.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseDept.Text = "부서관리"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(151, 6)
        '
        'mnuBaseCustomer
        '
        Me.mnuBaseCustomer.Image = CType(resources.GetObject("mnuBaseCustomer.Image"), System.Drawing.Image)
        Me.mnuBaseCustomer.Name = "mnuBaseCustomer"
        Me.mnuBaseCustomer.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseCustomer.Text = "업체관리"
        '
        'mnuBaseAuth
        '
        Me.mnuBaseAuth.Name = "mnuBaseAuth"
        Me.mnuBaseAuth.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseAuth.Text = "권한관리"
        '
        'mnuBaseUser
        '
        Me.mnuBaseUser.Image = CType(resources.GetObject("mnuBaseUser.Image"), System.Drawing.Image)
        Me.mnuBaseUser.Name = "mnuBaseUser"
        Me.mnuBaseUser.Size = New System.Drawing.Size(154, 22)
        Me.mnuBaseUser.Text = "사원관리"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(151, 6)
        '
        'mnuOptionsDB
        '
        Me.mnuOptionsDB.Name = "mnuOptionsDB"
        Me.mnuOptionsDB.Size = New System.Drawing.Size(154, 22)
        Me.mnuOptionsDB.Text = "환경설정(공통)"
        '
        'mnuOptionsPC
        '
        Me.mnuOptionsPC.Name = "mnuOptionsPC"
        Me.mnuOptionsPC.Size = New System.Drawing.Size(154, 22)
        Me.mnuOptionsPC.Text = "환경설정(개별)"
        '
        'mnuAssetRoot
        '
        Me.mnuAssetRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAssetManage})
        Me.mnuAssetRoot.Name = "mnuAssetRoot"
        Me.mnuAssetRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuAssetRoot.Text = "자산등록"
        '
        'mnuAssetManage
        '
        Me.mnuAssetManage.Image = CType(resources.GetObject("mnuAssetManage.Image"), System.Drawing.Image)
        Me.mnuAssetManage.Name = "mnuAssetManage"
        Me.mnuAssetManage.Size = New System.Drawing.Size(122, 22)
        Me.mnuAssetManage.Text = "자산관리"
        '
        'mnuAssetRptRoot
        '
        Me.mnuAssetRptRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAssetRpt, Me.ToolStripSeparator3, Me.mnuAssetHistoryRpt, Me.mnuAssetRepairRpt, Me.mnuAssetLendRpt, Me.mnuAssetMemoRpt, Me.ToolStripSeparator4, Me.mnuAssetCard, Me.mnuAssetGraph, Me.ToolStripSeparator5, Me.mnuAssetSum})
        Me.mnuAssetRptRoot.Name = "mnuAssetRptRoot"
        Me.mnuAssetRptRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuAssetRptRoot.Text = "자산조회"
        '
        'mnuAssetRpt
        '
        Me.mnuAssetRpt.Image = CType(resources.GetObject("mnuAssetRpt.Image"), System.Drawing.Image)
        Me.mnuAssetRpt.Name = "mnuAssetRpt"
        Me.mnuAssetRpt.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetRpt.Text = "자산 현황"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'mnuAssetHistoryRpt
        '
        Me.mnuAssetHistoryRpt.Image = CType(resources.GetObject("mnuAssetHistoryRpt.Image"), System.Drawing.Image)
        Me.mnuAssetHistoryRpt.Name = "mnuAssetHistoryRpt"
        Me.mnuAssetHistoryRpt.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetHistoryRpt.Text = "자산 변경 내역"
        '
        'mnuAssetRepairRpt
        '
        Me.mnuAssetRepairRpt.Image = CType(resources.GetObject("mnuAssetRepairRpt.Image"), System.Drawing.Image)
        Me.mnuAssetRepairRpt.Name = "mnuAssetRepairRpt"
        Me.mnuAssetRepairRpt.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetRepairRpt.Text = "자산 수리 내역"
        '
        'mnuAssetLendRpt
        '
        Me.mnuAssetLendRpt.Image = CType(resources.GetObject("mnuAssetLendRpt.Image"), System.Drawing.Image)
        Me.mnuAssetLendRpt.Name = "mnuAssetLendRpt"
        Me.mnuAssetLendRpt.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetLendRpt.Text = "자산 대여 내역"
        '
        'mnuAssetMemoRpt
        '
        Me.mnuAssetMemoRpt.Image = CType(resources.GetObject("mnuAssetMemoRpt.Image"), System.Drawing.Image)
        Me.mnuAssetMemoRpt.Name = "mnuAssetMemoRpt"
        Me.mnuAssetMemoRpt.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetMemoRpt.Text = "자산 메모 내역"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(151, 6)
        '
        'mnuAssetCard
        '
        Me.mnuAssetCard.Name = "mnuAssetCard"
        Me.mnuAssetCard.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetCard.Text = "자산 이력카드"
        '
        'mnuAssetGraph
        '
        Me.mnuAssetGraph.Name = "mnuAssetGraph"
        Me.mnuAssetGraph.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetGraph.Text = "자산 그래프"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(151, 6)
        '
        'mnuAssetSum
        '
        Me.mnuAssetSum.Name = "mnuAssetSum"
        Me.mnuAssetSum.Size = New System.Drawing.Size(154, 22)
        Me.mnuAssetSum.Text = "자산 집계"
        '
        'mnuDepreRoot
        '
        Me.mnuDepreRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDepreManage, Me.mnuDepreRpt10, Me.mnuDepreRpt20, Me.ToolStripSeparator6, Me.mnuDepreCode, Me.mnuDepreOption})
        Me.mnuDepreRoot.Name = "mnuDepreRoot"
        Me.mnuDepreRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuDepreRoot.Text = "감가상각"
        '
        'mnuDepreManage
        '
        Me.mnuDepreManage.Name = "mnuDepreManage"
        Me.mnuDepreManage.Size = New System.Drawing.Size(174, 22)
        Me.mnuDepreManage.Text = "감가상각 관리"
        '
        'mnuDepreRpt10
        '
        Me.mnuDepreRpt10.Name = "mnuDepreRpt10"
        Me.mnuDepreRpt10.Size = New System.Drawing.Size(174, 22)
        Me.mnuDepreRpt10.Text = "감가상각 명세서"
        '
        'mnuDepreRpt20
        '
        Me.mnuDepreRpt20.Name = "mnuDepreRpt20"
        Me.mnuDepreRpt20.Size = New System.Drawing.Size(174, 22)
        Me.mnuDepreRpt20.Text = "감가상각 총괄표"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(171, 6)
        '
        'mnuDepreCode
        '
        Me.mnuDepreCode.Name = "mnuDepreCode"
        Me.mnuDepreCode.Size = New System.Drawing.Size(174, 22)
        Me.mnuDepreCode.Text = "계정과목 관리"
        '
        'mnuDepreOption
        '
        Me.mnuDepreOption.Name = "mnuDepreOption"
        Me.mnuDepreOption.Size = New System.Drawing.Size(174, 22)
        Me.mnuDepreOption.Text = "감가상각 환경설정"
        Me.mnuDepreOption.Visible = False
        '
        'mnuStocktakingRoot
        '
        Me.mnuStocktakingRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStocktaking})
        Me.mnuStocktakingRoot.Name = "mnuStocktakingRoot"
        Me.mnuStocktakingRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuStocktakingRoot.Text = "재물조사"
        '
        'mnuStocktaking
        '
        Me.mnuStocktaking.Name = "mnuStocktaking"
        Me.mnuStocktaking.Size = New System.Drawing.Size(146, 22)
        Me.mnuStocktaking.Text = "재물조사관리"
        '
        'mnuToolRoot
        '
        Me.mnuToolRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewVerUpdate, Me.ToolStripSeparator9, Me.mnuToolBackup, Me.mnuToolOpenDBFolder, Me.ToolStripSeparator13, Me.mnuToolimport, Me.mnuToolClear})
        Me.mnuToolRoot.Name = "mnuToolRoot"
        Me.mnuToolRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuToolRoot.Text = "보조관리"
        '
        'mnuNewVerUpdate
        '
        Me.mnuNewVerUpdate.Name = "mnuNewVerUpdate"
        Me.mnuNewVerUpdate.Size = New System.Drawing.Size(190, 22)
        Me.mnuNewVerUpdate.Text = "최신버전 업데이트"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(187, 6)
        '
        'mnuToolBackup
        '
        Me.mnuToolBackup.Name = "mnuToolBackup"
        Me.mnuToolBackup.Size = New System.Drawing.Size(190, 22)
        Me.mnuToolBackup.Text = "데이터 백업/복원"
        '
        'mnuToolOpenDBFolder
        '
        Me.mnuToolOpenDBFolder.Name = "mnuToolOpenDBFolder"
        Me.mnuToolOpenDBFolder.Size = New System.Drawing.Size(190, 22)
        Me.mnuToolOpenDBFolder.Text = "데이터 폴더 열기"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(187, 6)
        '
        'mnuToolimport
        '
        Me.mnuToolimport.Name = "mnuToolimport"
        Me.mnuToolimport.Size = New System.Drawing.Size(190, 22)
        Me.mnuToolimport.Text = "엑셀 데이터 가져오기"
        '
        'mnuToolClear
        '
        Me.mnuToolClear.Name = "mnuToolClear"
        Me.mnuToolClear.Size = New System.Drawing.Size(190, 22)
        Me.mnuToolClear.Text = "데이터 초기화"
        '
        'mnuPdaRoot
        '
        Me.mnuPdaRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPdaExport, Me.mnuPdaImport, Me.ToolStripSeparator7, Me.mnuPdaRegist, Me.mnuPdaInstall})
        Me.mnuPdaRoot.Name = "mnuPdaRoot"
        Me.mnuPdaRoot.Size = New System.Drawing.Size(43, 20)
        Me.mnuPdaRoot.Text = "PDA"
        '
        'mnuPdaExport
        '
        Me.mnuPdaExport.Name = "mnuPdaExport"
        Me.mnuPdaExport.Size = New System.Drawing.Size(202, 22)
        Me.mnuPdaExport.Text = "PDA로 데이터 내보내기"
        '
        'mnuPdaImport
        '
        Me.mnuPdaImport.Name = "mnuPdaImport"
        Me.mnuPdaImport.Size = New System.Drawing.Size(202, 22)
        Me.mnuPdaImport.Text = "PDA의 데이터 가져오기"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(199, 6)
        '
        'mnuPdaRegist
        '
        Me.mnuPdaRegist.Name = "mnuPdaRegist"
        Me.mnuPdaRegist.Size = New System.Drawing.Size(202, 22)
        Me.mnuPdaRegist.Text = "PDA 사용등록"
        '
        'mnuPdaInstall
        '
        Me.mnuPdaInstall.Name = "mnuPdaInstall"
        Me.mnuPdaInstall.Size = New System.Drawing.Size(202, 22)
        Me.mnuPdaInstall.Text = "PDA 프로그램 설치"
        '
        'mnuRemoteSupport
        '
        Me.mnuRemoteSupport.Name = "mnuRemoteSupport"
        Me.mnuRemoteSupport.Size = New System.Drawing.Size(67, 20)
        Me.mnuRemoteSupport.Text = "원격지원"
        '
        'mnuRegistRoot
        '
        Me.mnuRegistRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegistApp, Me.ToolStripMenuItem1, Me.mnuUnRegistApp})
        Me.mnuRegistRoot.Name = "mnuRegistRoot"
        Me.mnuRegistRoot.Size = New System.Drawing.Size(67, 20)
        Me.mnuRegistRoot.Text = "정품등록"
        '
        'mnuRegistApp
        '
        Me.mnuRegistApp.Name = "mnuRegistApp"
        Me.mnuRegistApp.Size = New System.Drawing.Size(152, 22)
        Me.mnuRegistApp.Text = "정품사용등록"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'mnuUnRegistApp
        '
        Me.mnuUnRegistApp.Enabled = False
        Me.mnuUnRegistApp.Name = "mnuUnRegistApp"
        Me.mnuUnRegistApp.Size = New System.Drawing.Size(152, 22)
        Me.mnuUnRegistApp.Text = "정품등록취소"
        '
        'mnuWindowRoot
        '
        Me.mnuWindowRoot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowCloseAll, Me.ToolStripSeparator8, Me.mnuWindowCascade, Me.mnuWindowVertical, Me.mnuWindowHorizontal, Me.mnuWindowArrangeIcon, Me.ToolStripSeparator14})
        Me.mnuWindowRoot.Name = "mnuWindowRoot"
        Me.mnuWindowRoot.Size = New System.Drawing.Size(50, 20)
        Me.mnuWindowRoot.Text = "창(&W)"
        '
        'mnuWindowCloseAll
        '
        Me.mnuWindowCloseAll.Name = "mnuWindowCloseAll"
        Me.mnuWindowCloseAll.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowCloseAll.Text = "모든창 닫기(&L)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(151, 6)
        '
        'mnuWindowCascade
        '
        Me.mnuWindowCascade.Name = "mnuWindowCascade"
        Me.mnuWindowCascade.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowCascade.Text = "계단식 배열(&C)"
        '
        'mnuWindowVertical
        '
        Me.mnuWindowVertical.Name = "mnuWindowVertical"
        Me.mnuWindowVertical.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowVertical.Text = "세로 배열(&V)"
        '
        'mnuWindowHorizontal
        '
        Me.mnuWindowHorizontal.Name = "mnuWindowHorizontal"
        Me.mnuWindowHorizontal.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowHorizontal.Text = "가로 배열(&H)"
        '
        'mnuWindowArrangeIcon
        '
        Me.mnuWindowArrangeIcon.Name = "mnuWindowArrangeIcon"
        Me.mnuWindowArrangeIcon.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowArrangeIcon.Text = "아이콘 정렬(&A)"
        Me.mnuWindowArrangeIcon.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(151, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(58, 20)
        Me.mnuExit.Text = "종료(&X)"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusDate, Me.StatusUserName, Me.StatusDBPath, Me.StatusStripDesc})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(770, 24)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusDate
        '
        Me.StatusDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusDate.Name = "StatusDate"
        Me.StatusDate.Size = New System.Drawing.Size(77, 19)
        Me.StatusDate.Text = "0000-00-00"
        '
        'StatusUserName
        '
        Me.StatusUserName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusUserName.Name = "StatusUserName"
        Me.StatusUserName.Size = New System.Drawing.Size(29, 19)
        Me.StatusUserName.Text = "xxx"
        '
        'StatusDBPath
        '
        Me.StatusDBPath.Name = "StatusDBPath"
        Me.StatusDBPath.Size = New System.Drawing.Size(25, 19)
        Me.StatusDBPath.Text = "xxx"
        '
        'StatusStripDesc
        '
        Me.StatusStripDesc.Name = "StatusStripDesc"
        Me.StatusStripDesc.Size = New System.Drawing.Size(624, 19)
        Me.StatusStripDesc.Spring = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolBaseItem, Me.toolCust, Me.toolUser, Me.ToolStripSeparator10, Me.toolAsset, Me.ToolStripSeparator11, Me.toolAssetRpt, Me.toolAssetHistoryRpt, Me.toolAssetRepairRpt, Me.toolAssetLendRpt, Me.toolAssetMemoRpt, Me.ToolStripSeparator1, Me.toolExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(770, 38)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolBaseItem
        '
        Me.toolBaseItem.Image = CType(resources.GetObject("toolBaseItem.Image"), System.Drawing.Image)
        Me.toolBaseItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolBaseItem.Name = "toolBaseItem"
        Me.toolBaseItem.Size = New System.Drawing.Size(59, 35)
        Me.toolBaseItem.Text = "기초등록"
        Me.toolBaseItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolCust
        '
        Me.toolCust.Image = CType(resources.GetObject("toolCust.Image"), System.Drawing.Image)
        Me.toolCust.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolCust.Name = "toolCust"
        Me.toolCust.Size = New System.Drawing.Size(59, 35)
        Me.toolCust.Text = "업체등록"
        Me.toolCust.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolUser
        '
        Me.toolUser.Image = CType(resources.GetObject("toolUser.Image"), System.Drawing.Image)
        Me.toolUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolUser.Name = "toolUser"
        Me.toolUser.Size = New System.Drawing.Size(59, 35)
        Me.toolUser.Text = "사원등록"
        Me.toolUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 38)
        '
        'toolAsset
        '
        Me.toolAsset.Image = CType(resources.GetObject("toolAsset.Image"), System.Drawing.Image)
        Me.toolAsset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAsset.Name = "toolAsset"
        Me.toolAsset.Size = New System.Drawing.Size(59, 35)
        Me.toolAsset.Text = "자산관리"
        Me.toolAsset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 38)
        '
        'toolAssetRpt
        '
        Me.toolAssetRpt.Image = CType(resources.GetObject("toolAssetRpt.Image"), System.Drawing.Image)
        Me.toolAssetRpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAssetRpt.Name = "toolAssetRpt"
        Me.toolAssetRpt.Size = New System.Drawing.Size(59, 35)
        Me.toolAssetRpt.Text = "자산현황"
        Me.toolAssetRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolAssetHistoryRpt
        '
        Me.toolAssetHistoryRpt.Image = CType(resources.GetObject("toolAssetHistoryRpt.Image"), System.Drawing.Image)
        Me.toolAssetHistoryRpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAssetHistoryRpt.Name = "toolAssetHistoryRpt"
        Me.toolAssetHistoryRpt.Size = New System.Drawing.Size(59, 35)
        Me.toolAssetHistoryRpt.Text = "변경내역"
        Me.toolAssetHistoryRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolAssetRepairRpt
        '
        Me.toolAssetRepairRpt.Image = CType(resources.GetObject("toolAssetRepairRpt.Image"), System.Drawing.Image)
        Me.toolAssetRepairRpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAssetRepairRpt.Name = "toolAssetRepairRpt"
        Me.toolAssetRepairRpt.Size = New System.Drawing.Size(59, 35)
        Me.toolAssetRepairRpt.Text = "수리내역"
        Me.toolAssetRepairRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolAssetLendRpt
        '
        Me.toolAssetLendRpt.Image = CType(resources.GetObject("toolAssetLendRpt.Image"), System.Drawing.Image)
        Me.toolAssetLendRpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAssetLendRpt.Name = "toolAssetLendRpt"
        Me.toolAssetLendRpt.Size = New System.Drawing.Size(59, 35)
        Me.toolAssetLendRpt.Text = "대여내역"
        Me.toolAssetLendRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolAssetMemoRpt
        '
        Me.toolAssetMemoRpt.Image = CType(resources.GetObject("toolAssetMemoRpt.Image"), System.Drawing.Image)
        Me.toolAssetMemoRpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolAssetMemoRpt.Name = "toolAssetMemoRpt"
        Me.toolAssetMemoRpt.Size = New System.Drawing.Size(59, 35)
        Me.toolAssetMemoRpt.Text = "메모내역"
        Me.toolAssetMemoRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'toolExit
        '
        Me.toolExit.Image = CType(resources.GetObject("toolExit.Image"), System.Drawing.Image)
        Me.toolExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolExit.Name = "toolExit"
        Me.toolExit.Size = New System.Drawing.Size(39, 35)
        Me.toolExit.Text = "종 료"
        Me.toolExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnlDemo
        '
        Me.pnlDemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDemo.BackColor = System.Drawing.Color.LightGray
        Me.pnlDemo.BackgroundImage = CType(resources.GetObject("pnlDemo.BackgroundImage"), System.Drawing.Image)
        Me.pnlDemo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlDemo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDemo.Controls.Add(Me.lblDemoVer)
        Me.pnlDemo.Location = New System.Drawing.Point(601, 27)
        Me.pnlDemo.Name = "pnlDemo"
        Me.pnlDemo.Size = New System.Drawing.Size(166, 30)
        Me.pnlDemo.TabIndex = 58
        '
        'lblDemoVer
        '
        Me.lblDemoVer.BackColor = System.Drawing.Color.Transparent
        Me.lblDemoVer.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDemoVer.ForeColor = System.Drawing.Color.White
        Me.lblDemoVer.Location = New System.Drawing.Point(1, 0)
        Me.lblDemoVer.Name = "lblDemoVer"
        Me.lblDemoVer.Size = New System.Drawing.Size(162, 26)
        Me.lblDemoVer.TabIndex = 0
        Me.lblDemoVer.Text = "DEMO VERSION"
        Me.lblDemoVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(223, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(535, 140)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "개발자 유의사항: 신규메뉴 추가시 menuAuthSetting()에서 반드시 권한관련 코딩을 해야 합니다."
        Me.Label1.Visible = False
        '
        'tabForms
        '
        Me.tabForms.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabForms.ItemSize = New System.Drawing.Size(48, 32)
        Me.tabForms.Location = New System.Drawing.Point(0, 62)
        Me.tabForms.Name = "tabForms"
        Me.tabForms.SelectedIndex = 0
        Me.tabForms.Size = New System.Drawing.Size(770, 36)
        Me.tabForms.TabIndex = 62
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "close.png")
        Me.ImageList1.Images.SetKeyName(1, "close_over.png")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 568)
        Me.Controls.Add(Me.tabForms)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlDemo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자산관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlDemo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuBaseRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseZone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseDept As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStripDesc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAsset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlDemo As System.Windows.Forms.Panel
    Friend WithEvents lblDemoVer As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAssetManage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetRptRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetRpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAssetHistoryRpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetRepairRpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetLendRpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetMemoRpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAssetCard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAssetGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAssetSum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDepreRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDepreManage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDepreRpt10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDepreRpt20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDepreCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDepreOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStocktakingRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPdaRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPdaExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPdaImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPdaInstall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewVerUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuToolBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegistRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegistApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoteSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolBaseItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolCust As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolAssetRpt As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAssetHistoryRpt As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAssetRepairRpt As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAssetLendRpt As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAssetMemoRpt As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuBaseAuth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStocktaking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOptionsDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionsPC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPdaRegist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuToolOpenDBFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWindowRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowCloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWindowCascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowArrangeIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusDBPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tabForms As System.Windows.Forms.TabControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuUnRegistApp As System.Windows.Forms.ToolStripMenuItem

End Class
