<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataImport))
        Me.btnFolderFind = New System.Windows.Forms.Button
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.btnBackup = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnShowSample = New System.Windows.Forms.Button
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbDeptLv2 = New System.Windows.Forms.ComboBox
        Me.cmbZoneLv2 = New System.Windows.Forms.ComboBox
        Me.cmbItemLv2 = New System.Windows.Forms.ComboBox
        Me.cmbDeptLv1 = New System.Windows.Forms.ComboBox
        Me.cmbZoneLv1 = New System.Windows.Forms.ComboBox
        Me.cmbItemLv1 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkAutoSaveAll = New System.Windows.Forms.CheckBox
        Me.chkAutoSaveDept = New System.Windows.Forms.CheckBox
        Me.chkAutoSaveCust = New System.Windows.Forms.CheckBox
        Me.chkAutoSaveZone = New System.Windows.Forms.CheckBox
        Me.chkAutoSaveItem = New System.Windows.Forms.CheckBox
        Me.chkAutoSaveUser = New System.Windows.Forms.CheckBox
        Me.btnValidate = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkSerialDuplication = New System.Windows.Forms.CheckBox
        Me.chkBcodeDuplication = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnFolderFind
        '
        Me.btnFolderFind.Location = New System.Drawing.Point(605, 10)
        Me.btnFolderFind.Name = "btnFolderFind"
        Me.btnFolderFind.Size = New System.Drawing.Size(77, 23)
        Me.btnFolderFind.TabIndex = 70
        Me.btnFolderFind.Text = "파일찾기"
        Me.btnFolderFind.UseVisualStyleBackColor = True
        '
        'txtFilePath
        '
        Me.txtFilePath.Location = New System.Drawing.Point(112, 12)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(487, 21)
        Me.txtFilePath.TabIndex = 69
        '
        'btnBackup
        '
        Me.btnBackup.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnBackup.ForeColor = System.Drawing.Color.White
        Me.btnBackup.Location = New System.Drawing.Point(13, 591)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(142, 30)
        Me.btnBackup.TabIndex = 71
        Me.btnBackup.Text = "가져오기"
        Me.btnBackup.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'btnShowSample
        '
        Me.btnShowSample.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShowSample.Location = New System.Drawing.Point(161, 591)
        Me.btnShowSample.Name = "btnShowSample"
        Me.btnShowSample.Size = New System.Drawing.Size(97, 30)
        Me.btnShowSample.TabIndex = 74
        Me.btnShowSample.Text = "샘플 양식 보기"
        Me.btnShowSample.UseVisualStyleBackColor = False
        '
        'dgList
        '
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgList.Location = New System.Drawing.Point(13, 39)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.SaveCustomSetting = False
        Me.dgList.Size = New System.Drawing.Size(669, 299)
        Me.dgList.TabIndex = 73
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(13, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(669, 95)
        Me.Panel1.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(143, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(309, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "    샘플양식과 동일한 엑셀 데이터를 준비하셔야 합니다."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(143, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(447, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "    품목, 위치, 부서는 선택된 최하위 분류 내에 위치하게 됩니다. (추후 수정 가능)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(143, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(389, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "    미등록 기초자료는 아래 항목을 체크해주시면 자동으로 등록이 되며,"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(143, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(349, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "    품목명, 자산명, 부서명, 위치명은 필수로 입력하셔야 합니다."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 12)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "<업로드시 확인사항>"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 315)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(669, 23)
        Me.ProgressBar1.TabIndex = 76
        Me.ProgressBar1.Visible = False
        '
        'lstLog
        '
        Me.lstLog.FormattingEnabled = True
        Me.lstLog.HorizontalScrollbar = True
        Me.lstLog.ItemHeight = 12
        Me.lstLog.Location = New System.Drawing.Point(393, 592)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(206, 28)
        Me.lstLog.TabIndex = 77
        Me.lstLog.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.chkSerialDuplication)
        Me.Panel2.Controls.Add(Me.chkBcodeDuplication)
        Me.Panel2.Controls.Add(Me.cmbDeptLv2)
        Me.Panel2.Controls.Add(Me.cmbZoneLv2)
        Me.Panel2.Controls.Add(Me.cmbItemLv2)
        Me.Panel2.Controls.Add(Me.cmbDeptLv1)
        Me.Panel2.Controls.Add(Me.cmbZoneLv1)
        Me.Panel2.Controls.Add(Me.cmbItemLv1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.chkAutoSaveAll)
        Me.Panel2.Controls.Add(Me.chkAutoSaveDept)
        Me.Panel2.Controls.Add(Me.chkAutoSaveCust)
        Me.Panel2.Controls.Add(Me.chkAutoSaveZone)
        Me.Panel2.Controls.Add(Me.chkAutoSaveItem)
        Me.Panel2.Controls.Add(Me.chkAutoSaveUser)
        Me.Panel2.Location = New System.Drawing.Point(13, 445)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(669, 140)
        Me.Panel2.TabIndex = 78
        '
        'cmbDeptLv2
        '
        Me.cmbDeptLv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeptLv2.Enabled = False
        Me.cmbDeptLv2.FormattingEnabled = True
        Me.cmbDeptLv2.Location = New System.Drawing.Point(465, 83)
        Me.cmbDeptLv2.Name = "cmbDeptLv2"
        Me.cmbDeptLv2.Size = New System.Drawing.Size(180, 20)
        Me.cmbDeptLv2.TabIndex = 82
        '
        'cmbZoneLv2
        '
        Me.cmbZoneLv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZoneLv2.Enabled = False
        Me.cmbZoneLv2.FormattingEnabled = True
        Me.cmbZoneLv2.Location = New System.Drawing.Point(465, 58)
        Me.cmbZoneLv2.Name = "cmbZoneLv2"
        Me.cmbZoneLv2.Size = New System.Drawing.Size(180, 20)
        Me.cmbZoneLv2.TabIndex = 82
        '
        'cmbItemLv2
        '
        Me.cmbItemLv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemLv2.Enabled = False
        Me.cmbItemLv2.FormattingEnabled = True
        Me.cmbItemLv2.Location = New System.Drawing.Point(465, 32)
        Me.cmbItemLv2.Name = "cmbItemLv2"
        Me.cmbItemLv2.Size = New System.Drawing.Size(180, 20)
        Me.cmbItemLv2.TabIndex = 82
        '
        'cmbDeptLv1
        '
        Me.cmbDeptLv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeptLv1.Enabled = False
        Me.cmbDeptLv1.FormattingEnabled = True
        Me.cmbDeptLv1.Location = New System.Drawing.Point(279, 83)
        Me.cmbDeptLv1.Name = "cmbDeptLv1"
        Me.cmbDeptLv1.Size = New System.Drawing.Size(180, 20)
        Me.cmbDeptLv1.TabIndex = 82
        '
        'cmbZoneLv1
        '
        Me.cmbZoneLv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZoneLv1.Enabled = False
        Me.cmbZoneLv1.FormattingEnabled = True
        Me.cmbZoneLv1.Location = New System.Drawing.Point(279, 58)
        Me.cmbZoneLv1.Name = "cmbZoneLv1"
        Me.cmbZoneLv1.Size = New System.Drawing.Size(180, 20)
        Me.cmbZoneLv1.TabIndex = 82
        '
        'cmbItemLv1
        '
        Me.cmbItemLv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemLv1.Enabled = False
        Me.cmbItemLv1.FormattingEnabled = True
        Me.cmbItemLv1.Location = New System.Drawing.Point(279, 32)
        Me.cmbItemLv1.Name = "cmbItemLv1"
        Me.cmbItemLv1.Size = New System.Drawing.Size(180, 20)
        Me.cmbItemLv1.TabIndex = 82
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(463, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "[중분류]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(277, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "[대분류]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 12)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "<기초자료 자동 등록>"
        '
        'chkAutoSaveAll
        '
        Me.chkAutoSaveAll.AutoSize = True
        Me.chkAutoSaveAll.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAutoSaveAll.Location = New System.Drawing.Point(152, 35)
        Me.chkAutoSaveAll.Name = "chkAutoSaveAll"
        Me.chkAutoSaveAll.Size = New System.Drawing.Size(50, 16)
        Me.chkAutoSaveAll.TabIndex = 79
        Me.chkAutoSaveAll.Tag = "chkAll"
        Me.chkAutoSaveAll.Text = "전체"
        Me.chkAutoSaveAll.UseVisualStyleBackColor = True
        '
        'chkAutoSaveDept
        '
        Me.chkAutoSaveDept.AutoSize = True
        Me.chkAutoSaveDept.Location = New System.Drawing.Point(224, 85)
        Me.chkAutoSaveDept.Name = "chkAutoSaveDept"
        Me.chkAutoSaveDept.Size = New System.Drawing.Size(48, 16)
        Me.chkAutoSaveDept.TabIndex = 79
        Me.chkAutoSaveDept.Text = "부서"
        Me.chkAutoSaveDept.UseVisualStyleBackColor = True
        '
        'chkAutoSaveCust
        '
        Me.chkAutoSaveCust.AutoSize = True
        Me.chkAutoSaveCust.Location = New System.Drawing.Point(152, 85)
        Me.chkAutoSaveCust.Name = "chkAutoSaveCust"
        Me.chkAutoSaveCust.Size = New System.Drawing.Size(48, 16)
        Me.chkAutoSaveCust.TabIndex = 79
        Me.chkAutoSaveCust.Text = "업체"
        Me.chkAutoSaveCust.UseVisualStyleBackColor = True
        '
        'chkAutoSaveZone
        '
        Me.chkAutoSaveZone.AutoSize = True
        Me.chkAutoSaveZone.Location = New System.Drawing.Point(224, 60)
        Me.chkAutoSaveZone.Name = "chkAutoSaveZone"
        Me.chkAutoSaveZone.Size = New System.Drawing.Size(48, 16)
        Me.chkAutoSaveZone.TabIndex = 79
        Me.chkAutoSaveZone.Text = "위치"
        Me.chkAutoSaveZone.UseVisualStyleBackColor = True
        '
        'chkAutoSaveItem
        '
        Me.chkAutoSaveItem.AutoSize = True
        Me.chkAutoSaveItem.Location = New System.Drawing.Point(224, 35)
        Me.chkAutoSaveItem.Name = "chkAutoSaveItem"
        Me.chkAutoSaveItem.Size = New System.Drawing.Size(48, 16)
        Me.chkAutoSaveItem.TabIndex = 79
        Me.chkAutoSaveItem.Text = "품목"
        Me.chkAutoSaveItem.UseVisualStyleBackColor = True
        '
        'chkAutoSaveUser
        '
        Me.chkAutoSaveUser.AutoSize = True
        Me.chkAutoSaveUser.Location = New System.Drawing.Point(152, 60)
        Me.chkAutoSaveUser.Name = "chkAutoSaveUser"
        Me.chkAutoSaveUser.Size = New System.Drawing.Size(48, 16)
        Me.chkAutoSaveUser.TabIndex = 79
        Me.chkAutoSaveUser.Text = "사원"
        Me.chkAutoSaveUser.UseVisualStyleBackColor = True
        '
        'btnValidate
        '
        Me.btnValidate.BackColor = System.Drawing.SystemColors.Control
        Me.btnValidate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnValidate.Location = New System.Drawing.Point(264, 591)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(97, 30)
        Me.btnValidate.TabIndex = 79
        Me.btnValidate.Text = "자료 검사"
        Me.btnValidate.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(605, 591)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 64
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "    엑셀 파일위치:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSerialDuplication
        '
        Me.chkSerialDuplication.AutoSize = True
        Me.chkSerialDuplication.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkSerialDuplication.Location = New System.Drawing.Point(274, 119)
        Me.chkSerialDuplication.Name = "chkSerialDuplication"
        Me.chkSerialDuplication.Size = New System.Drawing.Size(116, 16)
        Me.chkSerialDuplication.TabIndex = 84
        Me.chkSerialDuplication.Tag = "chkSerialDuplication"
        Me.chkSerialDuplication.Text = "시리얼 중복 체크"
        Me.chkSerialDuplication.UseVisualStyleBackColor = True
        '
        'chkBcodeDuplication
        '
        Me.chkBcodeDuplication.AutoSize = True
        Me.chkBcodeDuplication.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBcodeDuplication.Location = New System.Drawing.Point(152, 119)
        Me.chkBcodeDuplication.Name = "chkBcodeDuplication"
        Me.chkBcodeDuplication.Size = New System.Drawing.Size(116, 16)
        Me.chkBcodeDuplication.TabIndex = 83
        Me.chkBcodeDuplication.Tag = "chkBcodeDuplication"
        Me.chkBcodeDuplication.Text = "바코드 중복 체크"
        Me.chkBcodeDuplication.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 12)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "<엑셀 자료 중복체크>"
        '
        'frmDataImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(694, 628)
        Me.Controls.Add(Me.btnValidate)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnShowSample)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.btnBackup)
        Me.Controls.Add(Me.btnFolderFind)
        Me.Controls.Add(Me.txtFilePath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDataImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "엑셀 데이터 가져오기(서식버전: v1.0)"
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnFolderFind As System.Windows.Forms.Button
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnShowSample As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkAutoSaveUser As System.Windows.Forms.CheckBox
    Friend WithEvents btnValidate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkAutoSaveAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSaveDept As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSaveCust As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSaveZone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSaveItem As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbItemLv1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbItemLv2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbDeptLv2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZoneLv2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDeptLv1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZoneLv1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkSerialDuplication As System.Windows.Forms.CheckBox
    Friend WithEvents chkBcodeDuplication As System.Windows.Forms.CheckBox
End Class
