<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.lblVer = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblPwdHelp = New System.Windows.Forms.Label()
        Me.lblDemo = New System.Windows.Forms.Label()
        Me.Web1 = New System.Windows.Forms.WebBrowser()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.chkSavePwd = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New mjCtlTextBox.mjTextBox()
        Me.txtUserID = New mjCtlTextBox.mjTextBox()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnConnectTest = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtElvevanID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtDBPwd = New System.Windows.Forms.TextBox()
        Me.txtDBID = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtDBName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDBIP = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnServerSetup = New System.Windows.Forms.Button()
        Me.txtElvevanPwd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlInput.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVer
        '
        Me.lblVer.BackColor = System.Drawing.Color.Transparent
        Me.lblVer.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblVer.ForeColor = System.Drawing.Color.White
        Me.lblVer.Location = New System.Drawing.Point(189, 69)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(146, 16)
        Me.lblVer.TabIndex = 7
        Me.lblVer.Text = "Ver x.xx.xxx"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOK.Location = New System.Drawing.Point(129, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 37)
        Me.btnOK.TabIndex = 5
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(412, 39)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(59, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblPwdHelp
        '
        Me.lblPwdHelp.AutoSize = True
        Me.lblPwdHelp.BackColor = System.Drawing.SystemColors.Window
        Me.lblPwdHelp.Location = New System.Drawing.Point(10, 45)
        Me.lblPwdHelp.Name = "lblPwdHelp"
        Me.lblPwdHelp.Size = New System.Drawing.Size(85, 12)
        Me.lblPwdHelp.TabIndex = 8
        Me.lblPwdHelp.Text = "엔터를 치세요."
        '
        'lblDemo
        '
        Me.lblDemo.AutoSize = True
        Me.lblDemo.BackColor = System.Drawing.Color.Transparent
        Me.lblDemo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDemo.ForeColor = System.Drawing.Color.Red
        Me.lblDemo.Location = New System.Drawing.Point(68, 179)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(194, 12)
        Me.lblDemo.TabIndex = 10
        Me.lblDemo.Text = "데모버전 사용기한: 0000-00-00"
        Me.lblDemo.Visible = False
        '
        'Web1
        '
        Me.Web1.AllowWebBrowserDrop = False
        Me.Web1.IsWebBrowserContextMenuEnabled = False
        Me.Web1.Location = New System.Drawing.Point(101, 12)
        Me.Web1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web1.Name = "Web1"
        Me.Web1.Size = New System.Drawing.Size(78, 35)
        Me.Web1.TabIndex = 11
        Me.Web1.Visible = False
        Me.Web1.WebBrowserShortcutsEnabled = False
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        Me.lblWait.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblWait.Location = New System.Drawing.Point(85, 202)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(160, 12)
        Me.lblWait.TabIndex = 69
        Me.lblWait.Text = "잠시만 기다려 주십시요..."
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlInput.Controls.Add(Me.lblPwdHelp)
        Me.pnlInput.Controls.Add(Me.chkSavePwd)
        Me.pnlInput.Controls.Add(Me.txtPassword)
        Me.pnlInput.Controls.Add(Me.txtUserID)
        Me.pnlInput.Controls.Add(Me.btnOK)
        Me.pnlInput.Location = New System.Drawing.Point(128, 96)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(206, 72)
        Me.pnlInput.TabIndex = 13
        Me.pnlInput.Visible = False
        '
        'chkSavePwd
        '
        Me.chkSavePwd.AutoSize = True
        Me.chkSavePwd.Location = New System.Drawing.Point(129, 46)
        Me.chkSavePwd.Name = "chkSavePwd"
        Me.chkSavePwd.Size = New System.Drawing.Size(72, 16)
        Me.chkSavePwd.TabIndex = 4
        Me.chkSavePwd.TabStop = False
        Me.chkSavePwd.Text = "암호저장"
        Me.chkSavePwd.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.acText
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.Location = New System.Drawing.Point(6, 41)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(111, 21)
        Me.txtPassword.TabIndex = 3
        '
        'txtUserID
        '
        Me.txtUserID.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.acText
        Me.txtUserID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUserID.Location = New System.Drawing.Point(5, 9)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(112, 21)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.Text = "ADMIN"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.White
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Controls.Add(Me.Button1)
        Me.pnlBottom.Controls.Add(Me.btnConnectTest)
        Me.pnlBottom.Controls.Add(Me.TabControl1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 229)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(355, 124)
        Me.pnlBottom.TabIndex = 70
        Me.pnlBottom.Visible = False
        '
        'btnConnectTest
        '
        Me.btnConnectTest.Location = New System.Drawing.Point(260, 91)
        Me.btnConnectTest.Name = "btnConnectTest"
        Me.btnConnectTest.Size = New System.Drawing.Size(90, 24)
        Me.btnConnectTest.TabIndex = 42
        Me.btnConnectTest.Text = "접속 테스트"
        Me.btnConnectTest.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(2, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(348, 82)
        Me.TabControl1.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtElvevanPwd)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtElvevanID)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(340, 56)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "belneVex 서버"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtElvevanID
        '
        Me.txtElvevanID.Location = New System.Drawing.Point(123, 6)
        Me.txtElvevanID.Name = "txtElvevanID"
        Me.txtElvevanID.Size = New System.Drawing.Size(132, 21)
        Me.txtElvevanID.TabIndex = 40
        Me.txtElvevanID.Text = "mj"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Image = My.Resources.Resources.점_파랑
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 12)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "    belneVex 회원ID:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtDBPwd)
        Me.TabPage2.Controls.Add(Me.txtDBID)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtDBName)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txtDBIP)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(340, 56)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "자체 서버"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtDBPwd
        '
        Me.txtDBPwd.Location = New System.Drawing.Point(250, 31)
        Me.txtDBPwd.Name = "txtDBPwd"
        Me.txtDBPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtDBPwd.Size = New System.Drawing.Size(84, 21)
        Me.txtDBPwd.TabIndex = 41
        '
        'txtDBID
        '
        Me.txtDBID.Location = New System.Drawing.Point(62, 31)
        Me.txtDBID.Name = "txtDBID"
        Me.txtDBID.Size = New System.Drawing.Size(114, 21)
        Me.txtDBID.TabIndex = 40
        Me.txtDBID.Text = "mjams"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Image = My.Resources.Resources.점_파랑
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(4, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 12)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "    DB IP:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDBName
        '
        Me.txtDBName.Location = New System.Drawing.Point(250, 4)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(84, 21)
        Me.txtDBName.TabIndex = 39
        Me.txtDBName.Text = "mjams"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(181, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "    DB 명:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDBIP
        '
        Me.txtDBIP.Location = New System.Drawing.Point(62, 4)
        Me.txtDBIP.Name = "txtDBIP"
        Me.txtDBIP.Size = New System.Drawing.Size(114, 21)
        Me.txtDBIP.TabIndex = 38
        Me.txtDBIP.Text = "mjams"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(4, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "    DB ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(181, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 12)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "    DB 암호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnServerSetup
        '
        Me.btnServerSetup.Location = New System.Drawing.Point(13, 158)
        Me.btnServerSetup.Name = "btnServerSetup"
        Me.btnServerSetup.Size = New System.Drawing.Size(47, 36)
        Me.btnServerSetup.TabIndex = 35
        Me.btnServerSetup.Text = "서버설정"
        Me.btnServerSetup.UseVisualStyleBackColor = True
        Me.btnServerSetup.Visible = False
        '
        'txtElvevanPwd
        '
        Me.txtElvevanPwd.Location = New System.Drawing.Point(123, 32)
        Me.txtElvevanPwd.Name = "txtElvevanPwd"
        Me.txtElvevanPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtElvevanPwd.ReadOnly = True
        Me.txtElvevanPwd.Size = New System.Drawing.Size(132, 21)
        Me.txtElvevanPwd.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "    회원 암호:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 95)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 24)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "개발자 테스트"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'FrmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(355, 353)
        Me.Controls.Add(Me.btnServerSetup)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.Web1)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.pnlInput)
        Me.Controls.Add(Me.lblDemo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblVer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자산관리Pro C/S 로그인"
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.pnlBottom.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtUserID As mjCtlTextBox.mjTextBox
    Friend WithEvents txtPassword As mjCtlTextBox.mjTextBox
    Friend WithEvents chkSavePwd As System.Windows.Forms.CheckBox
    Friend WithEvents lblPwdHelp As System.Windows.Forms.Label
    Friend WithEvents lblDemo As System.Windows.Forms.Label
    Friend WithEvents Web1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnServerSetup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDBPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtDBID As System.Windows.Forms.TextBox
    Friend WithEvents txtDBName As System.Windows.Forms.TextBox
    Friend WithEvents txtDBIP As System.Windows.Forms.TextBox
    Friend WithEvents btnConnectTest As System.Windows.Forms.Button
    Friend WithEvents txtElvevanID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtElvevanPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
