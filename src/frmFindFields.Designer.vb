<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindFields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindFields))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dgList = New mjCtlDataGridView.mjDataGridView()
        Me.findsel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.findtext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.findop = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.findkey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(246, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "닫기(&C)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dgList
        '
        Me.dgList.AllowUserToAddRows = False
        Me.dgList.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgList.ColumnHeadersHeight = 24
        Me.dgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.findsel, Me.findtext, Me.findop, Me.findkey})
        Me.dgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgList.EnableHeadersVisualStyles = False
        Me.dgList.Location = New System.Drawing.Point(0, 0)
        Me.dgList.Name = "dgList"
        Me.dgList.RowHeadersVisible = False
        Me.dgList.RowTemplate.Height = 23
        Me.dgList.Size = New System.Drawing.Size(326, 266)
        Me.dgList.TabIndex = 0
        '
        'findsel
        '
        Me.findsel.HeaderText = "선택"
        Me.findsel.Name = "findsel"
        Me.findsel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.findsel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.findsel.Width = 40
        '
        'findtext
        '
        Me.findtext.HeaderText = "검색필드"
        Me.findtext.Name = "findtext"
        Me.findtext.ReadOnly = True
        Me.findtext.Width = 130
        '
        'findop
        '
        Me.findop.HeaderText = "검색방법"
        Me.findop.Name = "findop"
        Me.findop.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.findop.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.findop.Width = 130
        '
        'findkey
        '
        Me.findkey.HeaderText = "key"
        Me.findkey.Name = "findkey"
        Me.findkey.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 266)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(326, 37)
        Me.pnlBottom.TabIndex = 10
        '
        'frmFindFields
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(326, 303)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgList)
        Me.Controls.Add(Me.pnlBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindFields"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "검색범위 선택"
        CType(Me.dgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgList As mjCtlDataGridView.mjDataGridView
    Friend WithEvents findsel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents findtext As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents findop As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents findkey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
End Class
