Imports mjLib
Imports mjDBLibBase.mjDBBase
Imports mjDBLibMySQL
Imports MySql.Data.MySqlClient

''' <summary>
''' Login dialog that runs an online licence check when shown, then connects to either a
''' service-provided database (tab 0) or a self-configured MySQL server, and authenticates the user
''' against the local_user table.
''' </summary>
Public Class FrmLogin

    ''' <summary>
    ''' PC identifier sent to the licence page: a MAC address with the drive serial number appended.
    ''' It is replaced with the next candidate each time DocumentCompleted retries with another MAC.
    ''' </summary>
    Private m_sMyPCID As String

    ''' <summary>
    ''' Comma-separated MAC list from MyPC, split on the first indexed call to GetMyPcID and then
    ''' reused for the rest of the retry round.
    ''' </summary>
    Private m_sMyPcMacs() As String
    ''' <summary>
    ''' MAC inside the current m_sMyPCID. It is saved as LastSuccMac when the licence page answers
    ''' ret=2, so the next start tries that MAC first.
    ''' </summary>
    Private m_sLastPcMac As String
    ''' <summary>
    ''' Index into m_sMyPcMacs of the MAC being tried. It stays -1 while the first ID, built from
    ''' the last successful or default MAC, is checked.
    ''' </summary>
    Private m_iMyPcIndex As Integer

    ''' <summary>
    ''' Drive serial number, read once and appended to every PC ID.
    ''' </summary>
    Private m_sDriveSerialNumber As String

    ''' <summary>
    ''' Best licence answer seen during a round of MAC checks, with the page text it came from. "1"
    ''' beats "0", and "0" beats any other non-"2" value.
    ''' </summary>
    Private m_sLastWebResult As String
    Private m_sLastWebDoc As String

    ''' <summary>
    ''' Looks for a non-hidden local_user row whose login ID and password match the text boxes. On
    ''' the first row it fills g_LoginUser and returns True. It returns False when the query fails
    ''' or no row matches. Because of the INNER JOIN, a user whose deptcode has no codetree row
    ''' cannot log in.
    ''' </summary>
    Private Function isLoginOk() As Boolean
        Dim rs As System.Data.Common.DbDataReader = Nothing
        Dim sSQL As String

        sSQL = "SELECT u.code, u.username, u.loginid, u.authcode, u.deptcode, c.cdname"
        sSQL &= " FROM local_user AS u"
        sSQL &= " INNER JOIN codetree AS c ON u.deptcode = c.code"
        sSQL &= " WHERE u.loginid='" & gDB.CnvSQLData(txtUserID.Text) & "'"
        sSQL &= " AND u.loginpwd='" & gDB.CnvSQLData(txtPassword.Text) & "'"
        sSQL &= " AND u.hidden=0"

        ' The reader is only used after ExecuteReader succeeds, and it is closed on both the
        ' no-row path and the success path.
        If gDB.ExecuteReader(sSQL, rs) = False Then
            Return False
        ElseIf rs.Read = False Then
            rs.Close()
            Return False
        End If

        With g_LoginUser
            .UserCode = rs("code").ToString
            .UserName = rs("username").ToString
            .UserID = rs("loginid").ToString
            .UserDeptCode = rs("deptcode").ToString
            .UserDeptName = rs("cdname").ToString
            ' Department condition string built from the department code by GetItemCodeWhere,
            ' stored alongside the raw code.
            .UserDeptCodeWhr = GetItemCodeWhere(rs("deptcode").ToString, False)
            .UserAuthCode = rs("authcode").ToString
        End With

        rs.Close()
        Return True
    End Function

    ''' <summary>
    ''' Validates input, connects to the database on the first attempt, then checks the credentials.
    ''' Server settings are only written and the connection only opened while gDB is closed, so a
    ''' retry after a wrong password goes straight to isLoginOk.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        txtUserID.Text = txtUserID.Text.Trim

        If txtUserID.Text = "" Then
            MyMsg("아이디를 입력해 주십시요.", "")
            Exit Sub
        End If

        ' Tab 0 is the service-hosted database, which needs a member ID to look up its connection
        ' details.
        If TabControl1.SelectedIndex = 0 AndAlso txtElvevanID.Text.Trim = "" Then
            MyMsg("belneVex 회원ID를 입력해 주십시요.", "")
            Exit Sub
        End If

        '접속이 안된 상태
        If gDB.IsDBOpened = False Then
            ' Changing the member ID clears the cached database name, IP and expiry date, so the
            ' service lookup below refreshes them.
            If txtElvevanID.Modified Then
                SetLocalSetting("DB_ElvevanID", txtElvevanID.Text)

                SetLocalSetting("DB_ElvevanDB", "")   'DB 정보 다시 가져오도록
                SetLocalSetting("DB_ElvevanIP", "")
                SetLocalSetting("DB_ElvevanEDate", "")
            End If
            If txtElvevanPwd.Modified Then
                If txtElvevanPwd.Text = "" Then
                    SetLocalSetting("DB_ElvevanPWD", "")
                Else
                    ' Passwords are stored DES-encrypted with gCryptoKey. An empty password is
                    ' stored as empty, which InitControls treats as nothing to decrypt.
                    SetLocalSetting("DB_ElvevanPWD", Crypto.EncryptDES(txtElvevanPwd.Text, gCryptoKey))
                End If
            End If

            'belneVex 서버를 사용하는 경우, 사용기한 검토
            If TabControl1.SelectedIndex = 0 Then
                Dim sEDate As String = GetLocalSetting("DB_ElvevanEDate", "")

                If sEDate <> "" Then
                    DateTime.Compare(DateTime.Parse(sEDate), DateTime.Today)
                End If

                ' Asks the service for this member's database. The reply must start with "[ok]";
                ' otherwise the raw reply is shown and login stops. The dbname, dbip and edate
                ' fields are parsed from the reply and stored in the DB_Elvevan* settings before
                ' AppInit2 runs.
                Dim sUrl As String = "http://vendor.example/html/ProgramFunc/cs_login.php"
                ' Format(14, "000") sends the application code as "014".
                Dim sPostData As String = "&appcode=" & Format(14, "000")
                sPostData &= "&uid=" & Uri.EscapeDataString(txtElvevanID.Text)
                sPostData &= "&passwd=" & Uri.EscapeDataString(txtElvevanPwd.Text)

                Me.Cursor = Cursors.WaitCursor
                ' GetWebPostResult reports its own errors and returns an empty string on failure.
                ' An empty string also fails the "[ok]" test, so login stops.
                Dim sRtn As String = GetWebPostResult(sUrl, sPostData)
                Me.Cursor = Cursors.Default
                If sRtn.StartsWith("[ok]") = False Then
                    MessageBox.Show(sRtn)
                    Exit Sub
                End If
                SetLocalSetting("DB_ElvevanDB", WebResultParseData(sRtn, "dbname"))
                SetLocalSetting("DB_ElvevanIP", WebResultParseData(sRtn, "dbip"))
                SetLocalSetting("DB_ElvevanEDate", WebResultParseData(sRtn, "edate"))
            End If

            ' Self-hosted database fields are only saved when the user has edited them.
            If txtDBIP.Modified Then
                SetLocalSetting("DB_IP", txtDBIP.Text)
            End If
            If txtDBName.Modified Then
                SetLocalSetting("DB_NAME", txtDBName.Text)
            End If
            If txtDBID.Modified Then
                SetLocalSetting("DB_ID", txtDBID.Text)
            End If
            If txtDBPwd.Modified Then
                If txtDBPwd.Text = "" Then
                    SetLocalSetting("DB_PWD", "")
                Else
                    SetLocalSetting("DB_PWD", Crypto.EncryptDES(txtDBPwd.Text, gCryptoKey))
                End If
            End If

            ' When AppInit2 fails but the database is open, the form closes without DialogResult
            ' Yes, so FormClosing closes every other form. When the database is not open, the
            ' server settings panel is revealed instead.
            If AppInit2() = False Then
                If gDB.IsDBOpened = True Then
                    Close()
                Else
                    MyMsg("서버접속에 실패했습니다." & vbCrLf & vbCrLf & _
                          "서버설정을 확인바랍니다.", "")
                    btnServerSetup.PerformClick()
                End If
                Exit Sub
            End If

            ' After a successful connection the settings panel is disabled, because later clicks
            ' skip the connection step.
            pnlBottom.Enabled = False

            ' "mj" is the shared member ID, whose data every member can see, so a warning is shown
            ' before continuing.
            If TabControl1.SelectedIndex = 0 AndAlso txtElvevanID.Text = "mj" Then '공용ID
                MyMsg("잠깐!" & vbCrLf & vbCrLf & vbCrLf & _
                      "현재 설정된 공용ID(mj)로 접속하시면" & vbCrLf & vbCrLf & _
                      "공용 테스트 데이타를 사용합니다." & vbCrLf & vbCrLf & vbCrLf & _
                      "입력한 데이터는 모든 회원들이 보게 됩니다.", "")
            End If
        End If

        ' A failed credential check keeps the database connection open, so the next click retries
        ' only the login.
        If isLoginOk() = False Then
            MyMsg("아이디와 암호가 일치하지 않습니다." & vbCrLf & vbCrLf & _
                  "※최초 접속인 경우, 암호란을 비우고 엔터키를 치세요.", "로그인 실패")
            txtPassword.Select()
            Exit Sub
        End If

        '정상로그인
        If txtUserID.Modified Then
            ' The login ID and password are persisted only after a successful login.
            SetLocalSetting("Login_ID", txtUserID.Text)
        End If
        If chkSavePwd.Checked Then
            If txtPassword.Modified Then
                If txtPassword.Text = "" Then
                    SetLocalSetting("Login_Passwd", "")
                Else
                    SetLocalSetting("Login_Passwd", Crypto.EncryptDES(txtPassword.Text, gCryptoKey))
                End If
            End If
        End If

        ' DialogResult must be Yes before Close, because FormClosing uses it to decide between
        ' showing the main form and closing everything.
        DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' On a successful login this shows frmMain, plus the intro message unless Login_IntroMsgSkip
    ''' is "True". On any other close it closes every other open form. The forms are copied to a
    ''' list first because closing a form changes Application.OpenForms during enumeration.
    ''' </summary>
    Private Sub FrmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.Yes Then
            frmMain.Show()
            If GetLocalSetting("Login_IntroMsgSkip", "False") <> "True" Then frmIntroMsg.Show(frmMain)
            Exit Sub
        End If
        Dim arrForms As New List(Of Form)
        For Each elemForm As Form In Application.OpenForms
            If elemForm Is Me = False Then arrForms.Add(elemForm)
        Next

        For Each elemForm As Form In arrForms
            elemForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Fills the login and server fields from local settings. Saved passwords are decrypted with
    ''' gCryptoKey only when a non-empty value is stored.
    ''' </summary>
    Private Sub InitControls()
        lblVer.Text = "Ver " & GetThisVersion()

        txtUserID.Text = GetLocalSetting("Login_ID", "ADMIN")
        ' The stored "True"/"False" string is converted to Boolean by the assignment.
        chkSavePwd.Checked = GetLocalSetting("Login_SavePwd", "False")
        If chkSavePwd.Checked Then
            Dim sEncPW As String = GetLocalSetting("Login_Passwd", "")
            If sEncPW <> "" Then
                txtPassword.Text = Crypto.DecryptDES(sEncPW, gCryptoKey)
            End If
        End If

        '접속커텍트 테스트
        TabControl1.SelectedIndex = Val(GetLocalSetting("DB_TABINDEX", "0"))
        'belneVex 테스트 서버
        txtElvevanID.Text = GetLocalSetting("DB_ElvevanID", "mj")
        ' The member password is not restored for the shared "mj" ID, whose password box is
        ' read-only.
        If txtElvevanID.Text <> "mj" Then
            Dim sEncPW As String = GetLocalSetting("DB_ElvevanPWD", "")
            If sEncPW <> "" Then
                txtElvevanPwd.Text = Crypto.DecryptDES(sEncPW, gCryptoKey)
            End If
        End If
        '자체DB
        txtDBIP.Text = GetLocalSetting("DB_IP", "localhost")
        txtDBName.Text = GetLocalSetting("DB_NAME", "mjams")
        txtDBID.Text = GetLocalSetting("DB_ID", "mjams")

        ' When no DB_PWD setting exists, the encrypted default value is decrypted and used.
        Dim sEncPW2 As String = GetLocalSetting("DB_PWD", "ENCRYPTED_DEFAULT_DB_PASSWORD")
        If sEncPW2 <> "" Then
            txtDBPwd.Text = Crypto.DecryptDES(sEncPW2, gCryptoKey)
        End If

        '로그인 초기화
        If txtPassword.Text <> "" OrElse txtUserID.Text.Equals("ADMIN") = False Then
            ' The first-login hint stays visible only for the default ADMIN ID with no saved
            ' password.
            lblPwdHelp.Visible = False
        End If

        lblWait.Top = lblDemo.Top
    End Sub

    ''' <summary>
    ''' The form starts shorter by the height of the bottom panel, hiding the server settings until
    ''' btnServerSetup adds the height back. m_iMyPcIndex is reset to -1 before GetMyPcID, so the
    ''' first ID uses the last successful or default MAC.
    ''' </summary>
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height -= pnlBottom.Height

        If AppInit1() = False Then
            Application.Exit()
            Exit Sub
        End If

        m_sLastWebResult = String.Empty
        m_sLastWebDoc = String.Empty

        m_sLastPcMac = String.Empty
        m_iMyPcIndex = -1

        m_sMyPCID = GetMyPcID()

        InitControls()
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        lblPwdHelp.Visible = False
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter key from also reaching the text box after the OK
            ' click runs.
            btnOK.PerformClick()
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub chkSavePwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSavePwd.Click
        SetLocalSetting("Login_SavePwd", chkSavePwd.Checked)
        ' Unchecking the box removes the stored password at once, not at the next login.
        If chkSavePwd.Checked = False Then SetLocalSetting("Login_Passwd", "")
    End Sub
    Private Sub lblPwdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPwdHelp.Click
        txtPassword.Select()
    End Sub
    Private Sub txtUserID_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserID.ModifiedChanged
        lblPwdHelp.Visible = False
    End Sub

    Private Sub FrmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The licence check starts once the form is visible. Its result arrives later in
        ' Web1_DocumentCompleted.
        WebNavigate()
    End Sub

    ''' <summary>
    ''' With idx = -1 this builds the ID from LastSuccMac, if that MAC still exists on the machine,
    ''' or else from MyPC's default MAC. With idx &gt;= 0 it uses the idx-th MAC from the list and
    ''' records idx and that MAC. It returns empty when idx is past the end.
    ''' </summary>
    Private Function GetMyPcID(Optional ByVal idx As Integer = -1) As String
        Dim mypc As New mjLib.MyPC

        ' In VB a Nothing string compares equal to String.Empty, so the first call reads the
        ' serial number.
        If m_sDriveSerialNumber = String.Empty Then _
            m_sDriveSerialNumber = mypc.GetDriveSerialNumber("")

        If idx = -1 Then
            '최근 인증받은 시스템 맥주소
            Dim sLastMac As String = GetLocalSetting("LastSuccMac", "")
            If sLastMac <> "" Then
                If mypc.IsExistMacAddress(sLastMac) = True Then m_sLastPcMac = sLastMac
            End If

            ' m_sLastPcMac keeps any earlier value, so a MAC set by an indexed call is reused by a
            ' later call with idx = -1.
            If m_sLastPcMac = String.Empty Then m_sLastPcMac = mypc.GetMacAddress()

            Return m_sLastPcMac & m_sDriveSerialNumber
        Else
            If m_sMyPcMacs Is Nothing Then
                Dim sMacs As String = mypc.GetMacAddressList()
                m_sMyPcMacs = sMacs.Split(CChar(","))
            End If

            ' For a list "A,B", Length is 2, so idx 2 returns empty. That empty value ends the
            ' retry loop in DocumentCompleted.
            If m_sMyPcMacs.Length <= idx Then
                Return String.Empty
            Else
                m_iMyPcIndex = idx
                m_sLastPcMac = m_sMyPcMacs(idx)
                Return m_sMyPcMacs(idx) & m_sDriveSerialNumber
            End If
        End If
    End Function

    ''' <summary>
    ''' Posts the current PC ID and application code "051" to the licence page through the Web1
    ''' browser control. The reply is handled in Web1_DocumentCompleted.
    ''' </summary>
    Private Sub WebNavigate()
        Dim postdatabytes() As Byte
        Dim headers As String

        Dim sPostData As String = ""
        sPostData &= "&parm_user_mac=" & m_sMyPCID
        sPostData &= "&parm_app_code=" & Format(51, "000")

        headers = "Content-Type: application/x-www-form-urlencoded" & ControlChars.Lf & ControlChars.Cr
        postdatabytes = System.Text.Encoding.Default.GetBytes(sPostData)

        Dim sWebUrl As String = "http://vendor.example/html/ProgramRegist/loginProcess.php"
        Web1.Navigate(sWebUrl, Nothing, postdatabytes, headers)
    End Sub

    ''' <summary>
    ''' Returns the value after the first "key=" up to the next ";" or the end of the string. For
    ''' "a=1;ret=2;edate=x" with key "ret": ix = 4, iy = 9, px = 8, vlen = 1, so the result is "2".
    ''' A missing key gives "".
    ''' </summary>
    Private Function GetParmData(ByVal sParam As String, ByVal sKey As String) As String
        Dim ix As Integer = sParam.IndexOf(sKey & "=")
        If ix = -1 Then Return ""

        Dim iy As Integer = sParam.IndexOf(";", ix + 1)
        If iy = -1 Then iy = sParam.Length

        Dim px As Integer = ix + sKey.Length + 1
        Dim vlen As Integer = iy - px

        Return sParam.Substring(px, vlen)
    End Function

    ''' <summary>
    ''' Drives the licence round. A ret of "2" is recorded and acted on at once. Any other answer is
    ''' kept if it beats the best so far, then the next MAC is posted and the method waits for the
    ''' next DocumentCompleted. Once no MAC is left, the best recorded answer decides the outcome.
    ''' </summary>
    Private Sub Web1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted
        ' DocumentCompleted can fire for frames before the whole page is done, so only the final,
        ' complete state is handled.
        If Web1.ReadyState <> WebBrowserReadyState.Complete Then Exit Sub

        Dim sDocText As String = Web1.DocumentText
        Dim sRetTemp As String = GetParmData(sDocText, "ret")
        '인증처리 건에 대한 처리
        If sRetTemp <> "2" Then '안되는 건
            If sRetTemp = "1" Then '성공
                m_sLastWebResult = sRetTemp
                m_sLastWebDoc = sDocText
            ElseIf sRetTemp = "0" Then '데모인증있는 건
                If m_sLastWebResult <> "1" Then
                    m_sLastWebResult = sRetTemp
                    m_sLastWebDoc = sDocText
                End If
            ElseIf m_sLastWebResult = String.Empty Then
                m_sLastWebResult = sRetTemp
                m_sLastWebDoc = sDocText
            End If

            ' OrElse skips the Length check while the index is -1 and the MAC list may still be
            ' Nothing. GetMyPcID(0) then loads the list.
            If m_iMyPcIndex = -1 OrElse m_iMyPcIndex < m_sMyPcMacs.Length - 1 Then
                '다음 pc가 있으면 확인
                m_sMyPCID = GetMyPcID(m_iMyPcIndex + 1)

                If m_sMyPCID <> String.Empty Then
                    WebNavigate()
                    Exit Sub
                End If
            End If
        Else '확인필요
            m_sLastWebResult = sRetTemp
            m_sLastWebDoc = sDocText
        End If

        Select Case m_sLastWebResult
            Case "0"  '데모사용기한이 경과
                ' The PC ID in the message is masked, showing only the characters from position 16
                ' onward. The form closes whether or not registration is opened, which exits
                ' through FormClosing.
                If MyYesNo("데모버전 사용기간이 만료되었습니다!" & vbCrLf & vbCrLf & _
                           "정품등록을 하시겠습니까?" & vbCrLf & vbCrLf & _
                           "구매문의: 02-555-0100" & vbCrLf & _
                           "(PC ID: ****" & m_sMyPCID.Substring(16) & ")", "데모기간 만료", False) = Windows.Forms.DialogResult.Yes Then
                    Using frm As New frmRegistration
                        frm.ShowDialog()
                    End Using
                End If
                Me.Close()
                Exit Sub
            Case "1"  '데모사용기간 남아 있음
                ' A demo licence with time left shows the expiry date taken from the best page
                ' text.
                lblDemo.Text = "데모버전 사용기한: " & GetParmData(m_sLastWebDoc, "edate")
                lblDemo.Visible = True

            Case "2"  '정식사용
                g_bDemoUse = False

                ' The PDA licence count falls back to 0 when pdaL is not a valid integer. It keeps
                ' its prior value when pdaL is absent.
                Dim sPdaL As String = GetParmData(m_sLastWebDoc, "pdaL")
                If sPdaL <> "" Then
                    Try
                        g_iPDALicense = CInt(sPdaL)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "인증확인 오류")
                        g_iPDALicense = 0
                    End Try
                End If

                ' Saving this MAC makes GetMyPcID try it first on the next start.
                SetLocalSetting("LastSuccMac", m_sLastPcMac)

                If TabControl1.SelectedIndex <> 0 Then 'VelmeTor 서버 선택 안했으면
                    Exit Select
                End If

                Dim sEDate As String = GetLocalSetting("DB_ElvevanEDate", "")
                If sEDate = "" Then
                    Exit Select
                End If

                lblDemo.Text = "사용기한: " & sEDate
                lblDemo.Visible = True

                ' For tab 0 with a cached expiry date, fewer than 10 days left turns the label
                ' red. For example, an expiry 7 days from today gives nDiff = 7, so the label is
                ' red.
                Dim nDiff As Integer = (DateTime.Parse(sEDate) - DateTime.Today).Days
                If nDiff < 10 Then
                    lblDemo.ForeColor = Color.Red
                Else
                    lblDemo.ForeColor = SystemColors.ControlText
                End If
            Case Else '등록된 정보 없으면 정품등록
                ' No usable answer: the saved MAC is cleared, and if AppAssistNet.exe exists it is
                ' launched with "/inst;p=51;e=<this exe name>". The page text is then shown and
                ' the form closes.
                SetLocalSetting("LastSuccMac", String.Empty)
                '프로그램 실행
                If System.IO.File.Exists(g_sAppPath & "\AppAssistNet.exe") Then
                    Process.Start(g_sAppPath & "\AppAssistNet.exe", "/inst;p=" & 51 & ";e=" & System.IO.Path.GetFileName(Application.ExecutablePath))
                End If

                MyWarning("인터넷을 통한 인증확인에 실패하였습니다." & vbCrLf & vbCrLf & _
                          "인터넷이 정상적인지 확인바랍니다." & vbCrLf & vbCrLf & _
                          "오류정보: " & m_sLastWebDoc, "")

                Me.Close()
                Exit Sub
        End Select

        ' Reached only for the answers "1" and "2". The login inputs are revealed and focus goes
        ' to the first empty field.
        btnServerSetup.Visible = True

        lblWait.Visible = False

        pnlInput.Visible = True
        If txtUserID.Text = "" Then
            txtUserID.Select()
        Else
            txtPassword.Select()
        End If
    End Sub

    Private Sub btnServerSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerSetup.Click
        ' The form is enlarged only once, while the panel is still hidden.
        If pnlBottom.Visible = True Then Exit Sub

        btnServerSetup.Visible = False
        Me.Height += pnlBottom.Height
        pnlBottom.Visible = True
    End Sub

    ''' <summary>
    ''' Opens and immediately closes a MySQL connection to test settings without saving them. Tab 0
    ''' gets the host and database from the service and uses the member ID with a fixed decrypted
    ''' password. Other tabs use the typed values.
    ''' </summary>
    Private Sub btnConnectTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectTest.Click
        Dim sIP As String
        Dim sDB As String
        Dim sID As String
        Dim sPW As String

        If TabControl1.SelectedIndex = 0 Then
            If txtElvevanID.Text = "" Then
                MyMsg("회원ID가 입력되지 않았습니다.", "")
                Exit Sub
            End If

            Dim sUrl As String = "http://vendor.example/html/ProgramFunc/cs_login.php"
            Dim sPostData As String = "&appcode=" & Format(14, "000")
            sPostData &= "&uid=" & Uri.EscapeDataString(txtElvevanID.Text)
            sPostData &= "&passwd=" & Uri.EscapeDataString(txtElvevanPwd.Text)

            Me.Cursor = Cursors.WaitCursor
            Dim sRtn As String = GetWebPostResult(sUrl, sPostData)
            Me.Cursor = Cursors.Default

            If sRtn.StartsWith("[ok]") = False Then
                MessageBox.Show(sRtn)
                Exit Sub
            End If

            sIP = WebResultParseData(sRtn, "dbip")
            sDB = WebResultParseData(sRtn, "dbname")
            sID = txtElvevanID.Text
            sPW = Crypto.DecryptDES("ENCRYPTED_SERVICE_DB_PASSWORD", gCryptoKey)
        Else
            sIP = txtDBIP.Text
            sDB = txtDBName.Text
            sID = txtDBID.Text
            sPW = txtDBPwd.Text
        End If

        Dim sbCnn As New MySqlConnectionStringBuilder
        sbCnn("Data Source") = sIP
        sbCnn("Database") = sDB
        sbCnn("User Id") = sID
        sbCnn("Password") = sPW

        Cursor.Current = Cursors.WaitCursor
        Dim cls As New mjMySQL
        Dim bRet As Boolean = cls.DBOpen(sbCnn.ConnectionString)

        cls.DBClose(True)
        Cursor.Current = Cursors.Default

        If bRet Then
            MyMsg("테스트 성공", "성공")
        Else
            MyWarning(" 테스트 실패!", "실패")
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The selected tab is persisted, and InitControls restores it with Val.
        SetLocalSetting("DB_TABINDEX", TabControl1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Posts both service requests, using the shared "mj" ID with an empty password and the current
    ''' PC ID, and shows the raw replies.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sUrl As String = "http://vendor.example/html/ProgramFunc/cs_login.php"
        Dim sPostData As String = "&appcode=" & Format(14, "000")
        sPostData &= "&uid=" & "mj"
        sPostData &= "&passwd=" & ""
        MessageBox.Show(GetWebPostResult(sUrl, sPostData))

        sUrl = "http://vendor.example/html/ProgramRegist/loginProcess.php"
        sPostData = "&parm_user_mac=" & m_sMyPCID
        sPostData &= "&parm_app_code=" & Format(51, "000")

        MessageBox.Show(GetWebPostResult(sUrl, sPostData))

    End Sub

    ''' <summary>
    ''' Sends a synchronous form POST and returns the reply decoded with the system default
    ''' encoding. On any exception it shows the message and returns an empty string.
    ''' </summary>
    Private Function GetWebPostResult(ByVal url As String, ByVal postdata As String) As String
        Dim request As Net.WebRequest
        Dim stream As IO.Stream
        Dim response As Net.HttpWebResponse = Nothing
        Dim reader As IO.StreamReader
        Dim writer As IO.StreamWriter
        Dim sRtn As String = ""

        Try
            request = Net.WebRequest.Create(url)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = postdata.Length

            writer = New IO.StreamWriter(request.GetRequestStream)
            writer.Write(postdata)
            writer.Close()

            response = CType(request.GetResponse(), Net.HttpWebResponse)

            stream = response.GetResponseStream()
            reader = New IO.StreamReader(stream, System.Text.Encoding.Default)
            sRtn = reader.ReadToEnd()

            reader.Close()
            stream.Close()
            response.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Closes the response on the exception path as well.
            If response IsNot Nothing Then response.Close()
        End Try

        Return sRtn
    End Function

    Private Sub txtElvevanID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtElvevanID.TextChanged
        ' The shared "mj" ID is used without a member password, so that box is locked.
        If txtElvevanID.Text = "mj" Then
            txtElvevanPwd.ReadOnly = True
        Else
            txtElvevanPwd.ReadOnly = False
        End If
    End Sub
End Class
