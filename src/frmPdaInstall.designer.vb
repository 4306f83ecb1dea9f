<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPdaInstall
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnOpenFolder = New System.Windows.Forms.Button()
        Me.pnlTop1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblLastVer = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDownPath = New System.Windows.Forms.TextBox()
        Me.pnlTop1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = Global.AMS.My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(429, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 64
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(487, 23)
        Me.ProgressBar1.TabIndex = 79
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.SystemColors.Control
        Me.btnDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDownload.Location = New System.Drawing.Point(3, 3)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(103, 31)
        Me.btnDownload.TabIndex = 0
        Me.btnDownload.Text = "다운로드(&D)"
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Checked = True
        Me.opt1.Location = New System.Drawing.Point(22, 76)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(240, 16)
        Me.opt1.TabIndex = 81
        Me.opt1.TabStop = True
        Me.opt1.Text = "Exe형 다운로드(PC에서 원격으로 설치)"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Location = New System.Drawing.Point(22, 100)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(220, 16)
        Me.opt2.TabIndex = 82
        Me.opt2.Text = "Cab형 다운로드(PDA에서 직접설치)"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = Global.AMS.My.Resources.Resources.점_파랑
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(10, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "    다운로드 경로:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(20, 62)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(253, 12)
        Me.lblStatus.TabIndex = 85
        Me.lblStatus.Text = "다운로드 중입니다. 잠시만 기다려 주십시요..."
        Me.lblStatus.Visible = False
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.BackColor = System.Drawing.SystemColors.Control
        Me.btnOpenFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOpenFolder.Location = New System.Drawing.Point(301, 3)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.Size = New System.Drawing.Size(122, 31)
        Me.btnOpenFolder.TabIndex = 86
        Me.btnOpenFolder.Text = "다운로드 폴더열기"
        Me.btnOpenFolder.UseVisualStyleBackColor = False
        Me.btnOpenFolder.Visible = False
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.BackgroundImage = Global.AMS.My.Resources.Resources.탭배경
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.btnDownload)
        Me.pnlTop1.Controls.Add(Me.btnClose)
        Me.pnlTop1.Controls.Add(Me.btnOpenFolder)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(511, 38)
        Me.pnlTop1.TabIndex = 87
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.txtDownPath)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.lblStatus)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 136)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(511, 81)
        Me.Panel2.TabIndex = 88
        '
        'lblLastVer
        '
        Me.lblLastVer.AutoSize = True
        Me.lblLastVer.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLastVer.ForeColor = System.Drawing.Color.Blue
        Me.lblLastVer.Location = New System.Drawing.Point(89, 51)
        Me.lblLastVer.Name = "lblLastVer"
        Me.lblLastVer.Size = New System.Drawing.Size(300, 12)
        Me.lblLastVer.TabIndex = 90
        Me.lblLastVer.Text = "최신버전 확인 중입니다. 잠시만 기다려 주십시요."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = Global.AMS.My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(10, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "    최신버전:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDownPath
        '
        Me.txtDownPath.Location = New System.Drawing.Point(117, 9)
        Me.txtDownPath.Name = "txtDownPath"
        Me.txtDownPath.ReadOnly = True
        Me.txtDownPath.Size = New System.Drawing.Size(382, 21)
        Me.txtDownPath.TabIndex = 91
        '
        'frmPdaInstall
        '
        Me.AcceptButton = Me.btnDownload
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(511, 217)
        Me.Controls.Add(Me.lblLastVer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlTop1)
        Me.Controls.Add(Me.opt2)
        Me.Controls.Add(Me.opt1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPdaInstall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PDA 설치파일 다운로드"
        Me.pnlTop1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnOpenFolder As System.Windows.Forms.Button
    Friend WithEvents pnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblLastVer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDownPath As System.Windows.Forms.TextBox
End Class
