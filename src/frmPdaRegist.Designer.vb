<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPdaRegist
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPdaRegist))
        Me.btnClose = New System.Windows.Forms.Button
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPdaID = New System.Windows.Forms.TextBox
        Me.btnRegist = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPdaPath = New System.Windows.Forms.Label
        Me.lblDesc = New System.Windows.Forms.Label
        Me.txtPdaName = New System.Windows.Forms.TextBox
        Me.btnQuery = New System.Windows.Forms.Button
        Me.lblPdaLicense = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblPdaCount = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnRecDel = New System.Windows.Forms.Button
        Me.idx = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pda_key = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pda_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.count = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remaincount = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(527, 262)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 64
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dgList
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgList.ColumnHeadersHeight = 24
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idx, Me.pda_key, Me.pda_name, Me.count, Me.remaincount})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(3, 3)
        Me.dgList.Name = "dgList"
        Me.dgList.RowHeadersWidth = 32
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(582, 206)
        Me.dgList.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(6, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "    PDA 장치ID:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPdaID
        '
        Me.txtPdaID.Location = New System.Drawing.Point(113, 38)
        Me.txtPdaID.Name = "txtPdaID"
        Me.txtPdaID.ReadOnly = True
        Me.txtPdaID.Size = New System.Drawing.Size(386, 21)
        Me.txtPdaID.TabIndex = 3
        '
        'btnRegist
        '
        Me.btnRegist.BackColor = System.Drawing.SystemColors.Control
        Me.btnRegist.Image = CType(resources.GetObject("btnRegist.Image"), System.Drawing.Image)
        Me.btnRegist.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegist.Location = New System.Drawing.Point(505, 72)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Padding = New System.Windows.Forms.Padding(2)
        Me.btnRegist.Size = New System.Drawing.Size(77, 30)
        Me.btnRegist.TabIndex = 0
        Me.btnRegist.Text = "등록(&S)"
        Me.btnRegist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegist.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "    PDA 관리명:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPdaPath
        '
        Me.lblPdaPath.AutoSize = True
        Me.lblPdaPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPdaPath.Location = New System.Drawing.Point(18, 21)
        Me.lblPdaPath.Name = "lblPdaPath"
        Me.lblPdaPath.Size = New System.Drawing.Size(85, 12)
        Me.lblPdaPath.TabIndex = 80
        Me.lblPdaPath.Text = "PDA 작업경로:"
        '
        'lblDesc
        '
        Me.lblDesc.AutoSize = True
        Me.lblDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDesc.Location = New System.Drawing.Point(18, 49)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(53, 12)
        Me.lblDesc.TabIndex = 79
        Me.lblDesc.Text = "진행상태"
        '
        'txtPdaName
        '
        Me.txtPdaName.Location = New System.Drawing.Point(113, 77)
        Me.txtPdaName.Name = "txtPdaName"
        Me.txtPdaName.Size = New System.Drawing.Size(386, 21)
        Me.txtPdaName.TabIndex = 57
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.SystemColors.Control
        Me.btnQuery.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = My.Resources.Resources.조회
        Me.btnQuery.Location = New System.Drawing.Point(505, 38)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(46, 23)
        Me.btnQuery.TabIndex = 56
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'lblPdaLicense
        '
        Me.lblPdaLicense.AutoSize = True
        Me.lblPdaLicense.Image = CType(resources.GetObject("lblPdaLicense.Image"), System.Drawing.Image)
        Me.lblPdaLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPdaLicense.Location = New System.Drawing.Point(6, 14)
        Me.lblPdaLicense.Name = "lblPdaLicense"
        Me.lblPdaLicense.Size = New System.Drawing.Size(99, 12)
        Me.lblPdaLicense.TabIndex = 67
        Me.lblPdaLicense.Text = "    PDA 구매수: 0"
        Me.lblPdaLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(100, 24)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(596, 244)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.lblPdaCount)
        Me.TabPage1.Controls.Add(Me.lblPdaLicense)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtPdaID)
        Me.TabPage1.Controls.Add(Me.txtPdaName)
        Me.TabPage1.Controls.Add(Me.btnRegist)
        Me.TabPage1.Controls.Add(Me.btnQuery)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(588, 212)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PDA 신규등록"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblPdaPath)
        Me.Panel1.Controls.Add(Me.lblDesc)
        Me.Panel1.Location = New System.Drawing.Point(13, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 84)
        Me.Panel1.TabIndex = 82
        '
        'lblPdaCount
        '
        Me.lblPdaCount.AutoSize = True
        Me.lblPdaCount.Image = CType(resources.GetObject("lblPdaCount.Image"), System.Drawing.Image)
        Me.lblPdaCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPdaCount.Location = New System.Drawing.Point(134, 14)
        Me.lblPdaCount.Name = "lblPdaCount"
        Me.lblPdaCount.Size = New System.Drawing.Size(99, 12)
        Me.lblPdaCount.TabIndex = 81
        Me.lblPdaCount.Text = "    PDA 등록수: 0"
        Me.lblPdaCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(588, 212)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "PDA 등록내역"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnRecDel
        '
        Me.btnRecDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnRecDel.Image = My.Resources.Resources.삭제
        Me.btnRecDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecDel.Location = New System.Drawing.Point(444, 263)
        Me.btnRecDel.Name = "btnRecDel"
        Me.btnRecDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnRecDel.Size = New System.Drawing.Size(77, 30)
        Me.btnRecDel.TabIndex = 65
        Me.btnRecDel.Text = "등록해제"
        Me.btnRecDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRecDel.UseVisualStyleBackColor = True
        Me.btnRecDel.Visible = False
        '
        'idx
        '
        Me.idx.HeaderText = "등록번호"
        Me.idx.Name = "idx"
        Me.idx.Width = 60
        '
        'pda_key
        '
        Me.pda_key.HeaderText = "장치ID"
        Me.pda_key.Name = "pda_key"
        Me.pda_key.Width = 230
        '
        'pda_name
        '
        Me.pda_name.HeaderText = "사용자명"
        Me.pda_name.Name = "pda_name"
        Me.pda_name.Width = 80
        '
        'count
        '
        Me.count.HeaderText = "등록횟수"
        Me.count.Name = "count"
        Me.count.Width = 60
        '
        'remaincount
        '
        Me.remaincount.HeaderText = "잔여등록횟수"
        Me.remaincount.Name = "remaincount"
        '
        'frmPdaRegist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(620, 305)
        Me.Controls.Add(Me.btnRecDel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPdaRegist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PDA 사용등록"
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPdaID As System.Windows.Forms.TextBox
    Friend WithEvents btnRegist As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents txtPdaName As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblPdaPath As System.Windows.Forms.Label
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents lblPdaLicense As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblPdaCount As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnRecDel As System.Windows.Forms.Button
    Friend WithEvents idx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pda_key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pda_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents count As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remaincount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
