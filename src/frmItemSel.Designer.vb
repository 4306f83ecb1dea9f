<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemSel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemSel))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.btnDataEdit = New System.Windows.Forms.Button()
        Me.btnDataAdd = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.tvItems = New System.Windows.Forms.TreeView()
        Me.pnlListTop = New System.Windows.Forms.Panel()
        Me.picStar1 = New System.Windows.Forms.PictureBox()
        Me.lblParentPath = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlTop.SuspendLayout()
        Me.pnlListTop.SuspendLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = My.Resources.Resources.점_파랑
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(4, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "    검색(&F):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(73, 9)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(137, 21)
        Me.txtFind.TabIndex = 0
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlTop.BackgroundImage = My.Resources.Resources.탭배경
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop.Controls.Add(Me.btnDataEdit)
        Me.pnlTop.Controls.Add(Me.btnDataAdd)
        Me.pnlTop.Controls.Add(Me.Label6)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.txtFind)
        Me.pnlTop.Controls.Add(Me.btnSelect)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(625, 38)
        Me.pnlTop.TabIndex = 1
        '
        'btnDataEdit
        '
        Me.btnDataEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDataEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataEdit.Image = My.Resources.Resources.수정
        Me.btnDataEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataEdit.Location = New System.Drawing.Point(465, 3)
        Me.btnDataEdit.Name = "btnDataEdit"
        Me.btnDataEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnDataEdit.TabIndex = 12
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
        Me.btnDataAdd.Location = New System.Drawing.Point(386, 3)
        Me.btnDataAdd.Name = "btnDataAdd"
        Me.btnDataAdd.Padding = New System.Windows.Forms.Padding(2)
        Me.btnDataAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnDataAdd.TabIndex = 11
        Me.btnDataAdd.Text = "추가 F2"
        Me.btnDataAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDataAdd.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(543, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(303, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSelect.Size = New System.Drawing.Size(77, 30)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "선택(&S)"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'tvItems
        '
        Me.tvItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvItems.HideSelection = False
        Me.tvItems.ImageKey = "닫힘"
        Me.tvItems.ImageList = Me.ImageList1
        Me.tvItems.Location = New System.Drawing.Point(0, 70)
        Me.tvItems.Name = "tvItems"
        Me.tvItems.SelectedImageKey = "열림"
        Me.tvItems.Size = New System.Drawing.Size(625, 555)
        Me.tvItems.TabIndex = 0
        '
        'pnlListTop
        '
        Me.pnlListTop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlListTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlListTop.Controls.Add(Me.picStar1)
        Me.pnlListTop.Controls.Add(Me.lblParentPath)
        Me.pnlListTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlListTop.Location = New System.Drawing.Point(0, 38)
        Me.pnlListTop.Name = "pnlListTop"
        Me.pnlListTop.Size = New System.Drawing.Size(625, 32)
        Me.pnlListTop.TabIndex = 7
        '
        'picStar1
        '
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
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "열림")
        Me.ImageList1.Images.SetKeyName(1, "닫힘")
        Me.ImageList1.Images.SetKeyName(2, "Lv0")
        '
        'frmItemSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(625, 625)
        Me.Controls.Add(Me.tvItems)
        Me.Controls.Add(Me.pnlListTop)
        Me.Controls.Add(Me.pnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemSel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "xx 검색"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlListTop.ResumeLayout(False)
        Me.pnlListTop.PerformLayout()
        CType(Me.picStar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnDataEdit As System.Windows.Forms.Button
    Friend WithEvents btnDataAdd As System.Windows.Forms.Button
    Friend WithEvents tvItems As System.Windows.Forms.TreeView
    Friend WithEvents pnlListTop As System.Windows.Forms.Panel
    Friend WithEvents picStar1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblParentPath As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
