<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemMast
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemMast))
        Me.tvItems = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlListTop = New System.Windows.Forms.Panel()
        Me.btnOrd = New System.Windows.Forms.Button()
        Me.picStar1 = New System.Windows.Forms.PictureBox()
        Me.lblParentPath = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tpgItem = New System.Windows.Forms.TabPage()
        Me.tpgZone = New System.Windows.Forms.TabPage()
        Me.tpgDept = New System.Windows.Forms.TabPage()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlTop1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnDataDel = New System.Windows.Forms.Button()
        Me.btnDataEdit = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.pnlListTop.SuspendLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tpgItem.SuspendLayout()
        Me.pnlTop1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvItems
        '
        Me.tvItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvItems.HideSelection = False
        Me.tvItems.ImageKey = "닫힘"
        Me.tvItems.ImageList = Me.ImageList1
        Me.tvItems.Location = New System.Drawing.Point(3, 35)
        Me.tvItems.Name = "tvItems"
        Me.tvItems.SelectedImageKey = "열림"
        Me.tvItems.Size = New System.Drawing.Size(595, 554)
        Me.tvItems.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "열림")
        Me.ImageList1.Images.SetKeyName(1, "닫힘")
        '
        'pnlListTop
        '
        Me.pnlListTop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlListTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlListTop.Controls.Add(Me.picStar1)
        Me.pnlListTop.Controls.Add(Me.lblParentPath)
        Me.pnlListTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlListTop.Location = New System.Drawing.Point(3, 3)
        Me.pnlListTop.Name = "pnlListTop"
        Me.pnlListTop.Size = New System.Drawing.Size(595, 32)
        Me.pnlListTop.TabIndex = 5
        '
        'btnOrd
        '
        Me.btnOrd.Location = New System.Drawing.Point(207, 3)
        Me.btnOrd.Name = "btnOrd"
        Me.btnOrd.Size = New System.Drawing.Size(77, 30)
        Me.btnOrd.TabIndex = 12
        Me.btnOrd.Text = "순서변경(&I)"
        Me.btnOrd.UseVisualStyleBackColor = True
        '
        'picStar1
        '
        Me.picStar1.BackColor = System.Drawing.Color.Transparent
        Me.picStar1.Image = My.Resources.Resources.점_파랑_빅
        Me.picStar1.Location = New System.Drawing.Point(4, 7)
        Me.picStar1.Name = "picStar1"
        Me.picStar1.Size = New System.Drawing.Size(16, 16)
        Me.picStar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStar1.TabIndex = 1
        Me.picStar1.TabStop = False
        '
        'lblParentPath
        '
        Me.lblParentPath.AutoSize = True
        Me.lblParentPath.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblParentPath.ForeColor = System.Drawing.Color.Black
        Me.lblParentPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblParentPath.Location = New System.Drawing.Point(22, 9)
        Me.lblParentPath.Name = "lblParentPath"
        Me.lblParentPath.Size = New System.Drawing.Size(90, 12)
        Me.lblParentPath.TabIndex = 0
        Me.lblParentPath.Text = "분류1 > 분류2"
        Me.lblParentPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tpgItem)
        Me.tabMain.Controls.Add(Me.tpgZone)
        Me.tabMain.Controls.Add(Me.tpgDept)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.ItemSize = New System.Drawing.Size(100, 24)
        Me.tabMain.Location = New System.Drawing.Point(0, 38)
        Me.tabMain.Multiline = True
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(609, 624)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMain.TabIndex = 11
        '
        'tpgItem
        '
        Me.tpgItem.Controls.Add(Me.tvItems)
        Me.tpgItem.Controls.Add(Me.pnlListTop)
        Me.tpgItem.Location = New System.Drawing.Point(4, 28)
        Me.tpgItem.Name = "tpgItem"
        Me.tpgItem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgItem.Size = New System.Drawing.Size(601, 592)
        Me.tpgItem.TabIndex = 0
        Me.tpgItem.Tag = "I000000000"
        Me.tpgItem.Text = "품목관리"
        Me.tpgItem.UseVisualStyleBackColor = True
        '
        'tpgZone
        '
        Me.tpgZone.Location = New System.Drawing.Point(4, 28)
        Me.tpgZone.Name = "tpgZone"
        Me.tpgZone.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgZone.Size = New System.Drawing.Size(533, 592)
        Me.tpgZone.TabIndex = 1
        Me.tpgZone.Tag = "Z000000000"
        Me.tpgZone.Text = "위치관리"
        Me.tpgZone.UseVisualStyleBackColor = True
        '
        'tpgDept
        '
        Me.tpgDept.Location = New System.Drawing.Point(4, 28)
        Me.tpgDept.Name = "tpgDept"
        Me.tpgDept.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDept.Size = New System.Drawing.Size(533, 592)
        Me.tpgDept.TabIndex = 2
        Me.tpgDept.Tag = "D000000000"
        Me.tpgDept.Text = "부서관리"
        Me.tpgDept.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(527, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.BackgroundImage = My.Resources.Resources.탭배경
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.btnOrd)
        Me.pnlTop1.Controls.Add(Me.Label6)
        Me.pnlTop1.Controls.Add(Me.txtFind)
        Me.pnlTop1.Controls.Add(Me.btnClose)
        Me.pnlTop1.Controls.Add(Me.btnDataDel)
        Me.pnlTop1.Controls.Add(Me.btnDataEdit)
        Me.pnlTop1.Controls.Add(Me.btnDataAdd)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(609, 38)
        Me.pnlTop1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(3, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "    검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(75, 8)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(121, 21)
        Me.txtFind.TabIndex = 2
        '
        'btnDataDel
        '
        Me.btnDataDel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataDel.Image = My.Resources.Resources.삭제
        Me.btnDataDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataDel.Location = New System.Drawing.Point(448, 3)
        Me.btnDataDel.Name = "btnDataDel"
        Me.btnDataDel.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataDel.Size = New System.Drawing.Size(77, 30)
        Me.btnDataDel.TabIndex = 6
        Me.btnDataDel.Text = "삭제 F4"
        Me.btnDataDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataDel.UseVisualStyleBackColor = True
        '
        'btnDataEdit
        '
        Me.btnDataEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataEdit.Image = My.Resources.Resources.수정
        Me.btnDataEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataEdit.Location = New System.Drawing.Point(369, 3)
        Me.btnDataEdit.Name = "btnDataEdit"
        Me.btnDataEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataEdit.TabIndex = 3
        Me.btnDataEdit.Text = "수정 F3"
        Me.btnDataEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataEdit.UseVisualStyleBackColor = True
        '
        'btnDataAdd
        '
        Me.btnDataAdd.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDataAdd.Image = My.Resources.Resources.추가
        Me.btnDataAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataAdd.Location = New System.Drawing.Point(290, 3)
        Me.btnDataAdd.Name = "btnDataAdd"
        Me.btnDataAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataAdd.TabIndex = 2
        Me.btnDataAdd.Text = "추가 F2"
        Me.btnDataAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataAdd.UseVisualStyleBackColor = True
        '
        'frmItemMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(609, 662)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.pnlTop1)
        Me.KeyPreview = True
        Me.Name = "frmItemMast"
        Me.Text = "기초코드 관리"
        Me.pnlListTop.ResumeLayout(False)
        Me.pnlListTop.PerformLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tpgItem.ResumeLayout(False)
        Me.pnlTop1.ResumeLayout(False)
        Me.pnlTop1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tvItems As System.Windows.Forms.TreeView
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents btnDataEdit As System.Windows.Forms.Button
    Friend WithEvents lblParentPath As System.Windows.Forms.Label
    Friend WithEvents btnDataDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents pnlListTop As System.Windows.Forms.Panel
    Friend WithEvents picStar1 As System.Windows.Forms.PictureBox
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpgItem As System.Windows.Forms.TabPage
    Friend WithEvents tpgZone As System.Windows.Forms.TabPage
    Friend WithEvents tpgDept As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnOrd As System.Windows.Forms.Button
End Class
