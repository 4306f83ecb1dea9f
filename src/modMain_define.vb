' Holds the definitions the other modules share: code enums, user-facing message texts,
' application constants, the form and user structures, and global state such as the database
' connection, the logged-in user and the option caches. LoadOptionsDB fills gSvrCfg, g_RenFids and
' g_AddFids, and the SQL helpers read gDB and g_LoginUser.
Option Strict Off
Option Explicit On


Module modMain_define

    ''' <summary>
    ''' Unnumbered members take 0, 1 and 2 in declaration order, so inserting a member would
    ''' renumber those after it.
    ''' </summary>
    Public Enum enmBaseCodeType
        CD_ITEM                     '0: 품목
        CD_ZONE                     '1: 지역
        CD_DEPT                     '2: 부서
    End Enum

    ''' <summary>
    ''' The codes are sparse (0, 10 to 12, 20 and 21), so the highest value and the member count
    ''' differ.
    ''' </summary>
    Public Enum enmAssetStatType
        CD_USE = 0                  '사용 중인 자산
        CD_REPAIR = 10              '수리 중
        CD_LEND = 11                '대여
        CD_NOTUSE = 12              '미사용
        CD_LOSS = 20                '분실

        CD_DEL = 21                 '폐기

    End Enum

    ''' <summary>
    ''' These must be kept in step with enmAssetStatType by hand: 21 is CD_DEL and 6 is its member
    ''' count. Both are writable fields, not constants.
    ''' </summary>
    Public MAX_IDX_AssetStatType As Integer = 21            '<자산-사용상태>: 21번까지
    Public COUNT_AssetStatType As Integer = 6               '<자산-사용상태>: 6개

    ''' <summary>
    ''' AssetsDeleteLog and stocktakingLog build this same text inline.
    ''' </summary>
    Public Const MSG_DEL_FAIL = "자료를 삭제 할 수 없습니다." & vbCrLf & "참조자료가 존재하거나, 삭제도중 오류가 발생했습니다."
    Public Const MSG_DEL_SELECT = "삭제할 자료를 먼저 선택해주세요."
    Public Const MSG_DEL_YN = "을(를) 정말로 삭제 하시겠습니까?"
    Public Const MSG_EDIT_SELECT = "수정할 자료를 먼저 선택해주세요."
    Public Const MSG_COPY_SELECT = "복사할 자료를 먼저 선택해주세요."
    Public Const MSG_EXP_EXCEL = "엑셀로 자료를 내보내기 하시겠습니까?"
    Public Const MSG_FIND_FAIL = "검색된 결과가 없습니다."
    Public Const MSG_NOT_FOUND_DATA = "데이터를 찾을 수 없습니다."
    Public Const MSG_OVER_SEQ = "등록건수가 한계를 초과하였습니다."
    Public Const MSG_SAVE_FAIL = "수정된 내용이 없거나, 자료저장을 실패하였습니다."
    Public Const MSG_SAVE_SUCC = "자료가 저장되었습니다."

    Public Const MSG_TITLE_NEW = " - 『신규등록』" & vbTab
    Public Const MSG_TITLE_EDIT = " - 『수정』" & vbTab
    Public Const MSG_TITLE_COPY = " - 『복사』" & vbTab


    Public Const g_sAppName As String = "자산관리Pro C/S"
    Public Const APP_CODE As Integer = 51

    Public Const CS_APP_CODE As Integer = 14     '출고를 위해서 CS로 같이 관리한다.

    ''' <summary>
    ''' Evaluated once, when the module is initialised.
    ''' </summary>
    Public g_sAppPath As String = System.Windows.Forms.Application.StartupPath

    Public g_bDemoUse As Boolean = True
    Public g_bOfflineReg As Boolean = False
    Public g_bOfflinePerReg As Boolean = False
    Public g_iPDALicense As Integer = 0
    Public g_sDBIP As String
    Public g_sDBID As String
    Public g_sDBName As String
    Public g_sDBPwd As String
    Public gDB As mjDBLibBase.mjDBBase
    Public g_LoginUser As structUserData
    Public g_AssetStatCode As ArrayList


    Public Enum enmSaveMode                 '입력모드
        SM_NONE
        SM_ADDNEW
        SM_EDIT
        SM_COPY
        SM_VIEW
        SM_BATCH '20100527 추가
    End Enum

    ''' <summary>
    ''' Carries a mode, a record code, and string arrays passed in and returned.
    ''' </summary>
    Public Structure StructFormData
        Dim SaveMode As enmSaveMode
        Dim Code As String
        Dim InParam() As String
        Dim OutParam() As String
    End Structure


    Public Structure structUserData
        Dim UserCode As String
        Dim UserName As String
        Dim UserID As String
        Dim UserDeptCode As String
        Dim UserDeptName As String
        Dim UserDeptCodeWhr As String
        Dim UserAuthCode As String
        Dim UserAuthData As DataTable
    End Structure

    ''' <summary>
    ''' One entry for each extra asset field, filled by LoadUserAddFields from the assets_ufieldN
    ''' options.
    ''' </summary>
    Public Structure structAddField
        Dim isShown As Boolean
        Dim itemName As String
        Dim isCard As Boolean
    End Structure

    ''' <summary>
    ''' fieldName is the fixed column name; itemName is the caption read from assets_renfidN.
    ''' </summary>
    Public Structure structRenField
        Dim fieldName As String
        Dim itemName As String
    End Structure

    ''' <summary>
    ''' The bounds are count - 1, so the arrays hold 8 and 3 entries. VB allows the constants to be
    ''' declared below where they are used.
    ''' </summary>
    Public g_AddFids(ADD_FIELDS_COUNT - 1) As structAddField
    Public g_RenFids(REN_FIELDS_COUNT - 1) As structRenField
    Public Const ADD_FIELDS_COUNT As Integer = 8
    Public Const REN_FIELDS_COUNT As Integer = 3
    ''' <summary>
    ''' Cache of the options table, keyed by option name. LoadOptionsDB empties and refills it, and
    ''' SetOptionValue keeps it in step.
    ''' </summary>
    Public gSvrCfg As New Hashtable


    Public gLocalCfg As mjXmlConfig.XmlConfig
    Public gCryptoKey() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes("CHANGEME")

    Public APP_COLOR_GNDTOTAL As System.Drawing.Color = Color.GreenYellow

End Module
