<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetSum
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnQuery = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbQuart = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.fbZoneDept = New AMS.ucFindBox
        Me.cmbMonth = New System.Windows.Forms.ComboBox
        Me.fbItem = New AMS.ucFindBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbYear = New System.Windows.Forms.ComboBox
        Me.cmbSumType = New System.Windows.Forms.ComboBox
        Me.optTermYear = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.optTermQuart = New System.Windows.Forms.RadioButton
        Me.optTermMonth = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnExcel = New System.Windows.Forms.Button
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(927, 2)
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
        Me.btnQuery.Location = New System.Drawing.Point(573, 6)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 45)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbQuart)
        Me.Panel2.Controls.Add(Me.btnQuery)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.fbZoneDept)
        Me.Panel2.Controls.Add(Me.cmbMonth)
        Me.Panel2.Controls.Add(Me.fbItem)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cmbYear)
        Me.Panel2.Controls.Add(Me.cmbSumType)
        Me.Panel2.Controls.Add(Me.optTermYear)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.optTermQuart)
        Me.Panel2.Controls.Add(Me.optTermMonth)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1005, 59)
        Me.Panel2.TabIndex = 59
        '
        'cmbQuart
        '
        Me.cmbQuart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuart.FormattingEnabled = True
        Me.cmbQuart.Items.AddRange(New Object() {"1 분기", "2 분기", "3 분기", "4 분기"})
        Me.cmbQuart.Location = New System.Drawing.Point(495, 27)
        Me.cmbQuart.Name = "cmbQuart"
        Me.cmbQuart.Size = New System.Drawing.Size(63, 20)
        Me.cmbQuart.TabIndex = 71
        Me.cmbQuart.TabStop = False
        Me.cmbQuart.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Image = My.Resources.Resources.점_파랑
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "    집계기준:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbZoneDept
        '
        Me.fbZoneDept.AcceptType = AMS.ucFindBox.enFindBoxType.EFB_ZONE
        Me.fbZoneDept.Location = New System.Drawing.Point(153, 6)
        Me.fbZoneDept.Name = "fbZoneDept"
        Me.fbZoneDept.Size = New System.Drawing.Size(130, 22)
        Me.fbZoneDept.TabEnterKey = False
        Me.fbZoneDept.TabIndex = 29
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Items.AddRange(New Object() {"01 월", "02 월", "03 월 ", "04 월", "05 월", "06 월", "07 월", "08 월", "09 월", "10 월", "11 월", "12 월"})
        Me.cmbMonth.Location = New System.Drawing.Point(426, 27)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(63, 20)
        Me.cmbMonth.TabIndex = 70
        Me.cmbMonth.TabStop = False
        '
        'fbItem
        '
        Me.fbItem.AcceptType = AMS.ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(82, 30)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(201, 22)
        Me.fbItem.TabEnterKey = False
        Me.fbItem.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(5, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbYear
        '
        Me.cmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.Location = New System.Drawing.Point(357, 27)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(63, 20)
        Me.cmbYear.TabIndex = 69
        Me.cmbYear.TabStop = False
        '
        'cmbSumType
        '
        Me.cmbSumType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSumType.FormattingEnabled = True
        Me.cmbSumType.Items.AddRange(New Object() {"위치별", "부서별"})
        Me.cmbSumType.Location = New System.Drawing.Point(82, 7)
        Me.cmbSumType.Name = "cmbSumType"
        Me.cmbSumType.Size = New System.Drawing.Size(65, 20)
        Me.cmbSumType.TabIndex = 63
        Me.cmbSumType.TabStop = False
        '
        'optTermYear
        '
        Me.optTermYear.AutoSize = True
        Me.optTermYear.Location = New System.Drawing.Point(469, 8)
        Me.optTermYear.Name = "optTermYear"
        Me.optTermYear.Size = New System.Drawing.Size(47, 16)
        Me.optTermYear.TabIndex = 68
        Me.optTermYear.Text = "년도"
        Me.optTermYear.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Image = My.Resources.Resources.점_파랑
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(300, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "    기간:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optTermQuart
        '
        Me.optTermQuart.AutoSize = True
        Me.optTermQuart.Location = New System.Drawing.Point(409, 8)
        Me.optTermQuart.Name = "optTermQuart"
        Me.optTermQuart.Size = New System.Drawing.Size(47, 16)
        Me.optTermQuart.TabIndex = 67
        Me.optTermQuart.Text = "분기"
        Me.optTermQuart.UseVisualStyleBackColor = True
        '
        'optTermMonth
        '
        Me.optTermMonth.AutoSize = True
        Me.optTermMonth.Checked = True
        Me.optTermMonth.Location = New System.Drawing.Point(360, 8)
        Me.optTermMonth.Name = "optTermMonth"
        Me.optTermMonth.Size = New System.Drawing.Size(35, 16)
        Me.optTermMonth.TabIndex = 66
        Me.optTermMonth.TabStop = True
        Me.optTermMonth.Text = "월"
        Me.optTermMonth.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnExcel)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1005, 36)
        Me.Panel3.TabIndex = 58
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Image = My.Resources.Resources.엑셀
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(849, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Size = New System.Drawing.Size(77, 30)
        Me.btnExcel.TabIndex = 10
        Me.btnExcel.Text = "엑셀 F8"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'dgList
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgList.ColumnHeadersHeight = 24
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 95)
        Me.dgList.Name = "dgList"
        Me.dgList.RowHeadersWidth = 32
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.SaveCustomSetting = False
        Me.dgList.Size = New System.Drawing.Size(1005, 567)
        Me.dgList.TabIndex = 60
        '
        'frmAssetSum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.KeyPreview = True
        Me.Name = "frmAssetSum"
        Me.Text = "자산집계"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents fbZoneDept As AMS.ucFindBox
    Friend WithEvents fbItem As AMS.ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents optTermYear As System.Windows.Forms.RadioButton
    Friend WithEvents optTermQuart As System.Windows.Forms.RadioButton
    Friend WithEvents optTermMonth As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSumType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQuart As System.Windows.Forms.ComboBox
End Class
