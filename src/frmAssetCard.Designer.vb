<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetCard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing AndAlso m_oStringFormat IsNot Nothing Then
                m_oStringFormat.Dispose()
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssetCard))
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnQuery = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgList = New mjCtlDataGridView.mjDataGridView
        Me.colChk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.assetname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.modelname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serialno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.buydate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.buyamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.deptname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zonename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.offrname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.compname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usestat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usestat_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ufield8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpBuyDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpBuyDate1 = New System.Windows.Forms.DateTimePicker
        Me.chkBuyTerm = New System.Windows.Forms.CheckBox
        Me.fbDept = New ucFindBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.fbZone = New ucFindBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.fbItem = New ucFindBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlTop1 = New System.Windows.Forms.Panel
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlTop1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.닫기
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(616, 2)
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
        Me.btnQuery.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnQuery.Image = My.Resources.Resources.조회
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(221, 3)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Padding = New System.Windows.Forms.Padding(2)
        Me.btnQuery.Size = New System.Drawing.Size(77, 30)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "조회 F5"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgList)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pic1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlTop1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PrintPreviewControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1005, 662)
        Me.SplitContainer1.SplitterDistance = 303
        Me.SplitContainer1.TabIndex = 10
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
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colChk, Me.code, Me.itemname, Me.assetname, Me.modelname, Me.serialno, Me.spec, Me.buydate, Me.buyamount, Me.deptname, Me.zonename, Me.offrname, Me.username, Me.compname, Me.usestat, Me.usestat_name, Me.bcode, Me.bigo, Me.ufield1, Me.ufield2, Me.ufield3, Me.ufield4, Me.ufield5, Me.ufield6, Me.ufield7, Me.ufield8})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 147)
        Me.dgList.Name = "dgList"
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(303, 515)
        Me.dgList.TabIndex = 60
        '
        'colChk
        '
        Me.colChk.FillWeight = 40.0!
        Me.colChk.HeaderText = "선택"
        Me.colChk.Name = "colChk"
        Me.colChk.Width = 40
        '
        'code
        '
        Me.code.HeaderText = "코드"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'itemname
        '
        Me.itemname.HeaderText = "품목"
        Me.itemname.Name = "itemname"
        '
        'assetname
        '
        Me.assetname.HeaderText = "자산명"
        Me.assetname.Name = "assetname"
        '
        'modelname
        '
        Me.modelname.HeaderText = "모델명"
        Me.modelname.Name = "modelname"
        '
        'serialno
        '
        Me.serialno.HeaderText = "시리얼"
        Me.serialno.Name = "serialno"
        '
        'spec
        '
        Me.spec.HeaderText = "규격"
        Me.spec.Name = "spec"
        '
        'buydate
        '
        Me.buydate.HeaderText = "취득일자"
        Me.buydate.Name = "buydate"
        '
        'buyamount
        '
        Me.buyamount.HeaderText = "취득가액"
        Me.buyamount.Name = "buyamount"
        '
        'deptname
        '
        Me.deptname.HeaderText = "부서"
        Me.deptname.Name = "deptname"
        '
        'zonename
        '
        Me.zonename.HeaderText = "위치"
        Me.zonename.Name = "zonename"
        '
        'offrname
        '
        Me.offrname.HeaderText = "담당자"
        Me.offrname.Name = "offrname"
        '
        'username
        '
        Me.username.HeaderText = "사용자"
        Me.username.Name = "username"
        '
        'compname
        '
        Me.compname.HeaderText = "구매처"
        Me.compname.Name = "compname"
        '
        'usestat
        '
        Me.usestat.HeaderText = "사용상태코드"
        Me.usestat.Name = "usestat"
        Me.usestat.Visible = False
        '
        'usestat_name
        '
        Me.usestat_name.HeaderText = "사용상태"
        Me.usestat_name.Name = "usestat_name"
        '
        'bcode
        '
        Me.bcode.HeaderText = "바코드"
        Me.bcode.Name = "bcode"
        '
        'bigo
        '
        Me.bigo.HeaderText = "메모"
        Me.bigo.Name = "bigo"
        '
        'ufield1
        '
        Me.ufield1.HeaderText = "추가항목1"
        Me.ufield1.Name = "ufield1"
        '
        'ufield2
        '
        Me.ufield2.HeaderText = "추가항목2"
        Me.ufield2.Name = "ufield2"
        '
        'ufield3
        '
        Me.ufield3.HeaderText = "추가항목3"
        Me.ufield3.Name = "ufield3"
        '
        'ufield4
        '
        Me.ufield4.HeaderText = "추가항목4"
        Me.ufield4.Name = "ufield4"
        '
        'ufield5
        '
        Me.ufield5.HeaderText = "추가항목5"
        Me.ufield5.Name = "ufield5"
        '
        'ufield6
        '
        Me.ufield6.HeaderText = "추가항목6"
        Me.ufield6.Name = "ufield6"
        '
        'ufield7
        '
        Me.ufield7.HeaderText = "추가항목7"
        Me.ufield7.Name = "ufield7"
        '
        'ufield8
        '
        Me.ufield8.HeaderText = "추가항목8"
        Me.ufield8.Name = "ufield8"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chkAll)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 125)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(303, 22)
        Me.Panel6.TabIndex = 98
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(8, 4)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(72, 16)
        Me.chkAll.TabIndex = 84
        Me.chkAll.Text = "전체선택"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(515, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 12)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "    합계금액:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(591, 5)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(11, 12)
        Me.lblTotal.TabIndex = 72
        Me.lblTotal.Text = "0"
        '
        'pic1
        '
        Me.pic1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1.Location = New System.Drawing.Point(12, 381)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(280, 247)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic1.TabIndex = 60
        Me.pic1.TabStop = False
        Me.pic1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dtpBuyDate2)
        Me.Panel2.Controls.Add(Me.dtpBuyDate1)
        Me.Panel2.Controls.Add(Me.chkBuyTerm)
        Me.Panel2.Controls.Add(Me.fbDept)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.fbZone)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.fbItem)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(303, 87)
        Me.Panel2.TabIndex = 59
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(182, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "~"
        '
        'dtpBuyDate2
        '
        Me.dtpBuyDate2.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate2.Enabled = False
        Me.dtpBuyDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate2.Location = New System.Drawing.Point(196, 59)
        Me.dtpBuyDate2.Name = "dtpBuyDate2"
        Me.dtpBuyDate2.Size = New System.Drawing.Size(98, 21)
        Me.dtpBuyDate2.TabIndex = 50
        '
        'dtpBuyDate1
        '
        Me.dtpBuyDate1.CustomFormat = "yyyy-MM-dd"
        Me.dtpBuyDate1.Enabled = False
        Me.dtpBuyDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBuyDate1.Location = New System.Drawing.Point(83, 59)
        Me.dtpBuyDate1.Name = "dtpBuyDate1"
        Me.dtpBuyDate1.Size = New System.Drawing.Size(98, 21)
        Me.dtpBuyDate1.TabIndex = 49
        '
        'chkBuyTerm
        '
        Me.chkBuyTerm.AutoSize = True
        Me.chkBuyTerm.Location = New System.Drawing.Point(9, 61)
        Me.chkBuyTerm.Name = "chkBuyTerm"
        Me.chkBuyTerm.Size = New System.Drawing.Size(76, 16)
        Me.chkBuyTerm.TabIndex = 48
        Me.chkBuyTerm.TabStop = False
        Me.chkBuyTerm.Text = "취득기간:"
        Me.chkBuyTerm.UseVisualStyleBackColor = True
        '
        'fbDept
        '
        Me.fbDept.AcceptType = ucFindBox.enFindBoxType.EFB_DEPT
        Me.fbDept.Location = New System.Drawing.Point(199, 32)
        Me.fbDept.Name = "fbDept"
        Me.fbDept.Size = New System.Drawing.Size(96, 22)
        Me.fbDept.TabEnterKey = False
        Me.fbDept.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Image = My.Resources.Resources.점_파랑
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(149, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "    부서:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbZone
        '
        Me.fbZone.AcceptType = ucFindBox.enFindBoxType.EFB_ZONE
        Me.fbZone.Location = New System.Drawing.Point(53, 32)
        Me.fbZone.Name = "fbZone"
        Me.fbZone.Size = New System.Drawing.Size(90, 22)
        Me.fbZone.TabEnterKey = False
        Me.fbZone.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Image = My.Resources.Resources.점_파랑
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(3, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "    위치:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fbItem
        '
        Me.fbItem.AcceptType = ucFindBox.enFindBoxType.EFB_ITEM
        Me.fbItem.Location = New System.Drawing.Point(53, 5)
        Me.fbItem.Name = "fbItem"
        Me.fbItem.Size = New System.Drawing.Size(242, 22)
        Me.fbItem.TabEnterKey = False
        Me.fbItem.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = My.Resources.Resources.점_파랑
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(3, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "    품목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.BackgroundImage = My.Resources.Resources.탭배경
        Me.pnlTop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop1.Controls.Add(Me.btnQuery)
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(303, 38)
        Me.pnlTop1.TabIndex = 58
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 38)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(698, 624)
        Me.PrintPreviewControl1.TabIndex = 59
        Me.PrintPreviewControl1.Zoom = 1.0R
        '
        'PrintDocument1
        '
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.탭배경
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnPrint)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(698, 38)
        Me.Panel3.TabIndex = 58
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Image = My.Resources.Resources.인쇄
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(3, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Padding = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Size = New System.Drawing.Size(77, 30)
        Me.btnPrint.TabIndex = 62
        Me.btnPrint.Text = "인쇄 F7"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'frmAssetCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmAssetCard"
        Me.Text = "자산이력카드"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlTop1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents pnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents fbDept As ucFindBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents fbZone As ucFindBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents fbItem As ucFindBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpBuyDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBuyDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkBuyTerm As System.Windows.Forms.CheckBox
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents colChk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents assetname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents modelname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serialno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents zonename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents compname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents usestat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents usestat_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
