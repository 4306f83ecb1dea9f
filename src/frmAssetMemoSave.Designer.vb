<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetMemoSave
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
		Me.pnlContents = New System.Windows.Forms.Panel()
		Me.dtpDate = New System.Windows.Forms.DateTimePicker()
		Me.txtBigo = New mjCtlTextBox.mjTextBox()
		Me.txtCode = New mjCtlTextBox.mjTextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.chkContinue = New System.Windows.Forms.CheckBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.pnlContents.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlContents
		'
		Me.pnlContents.BackColor = System.Drawing.Color.White
		Me.pnlContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlContents.Controls.Add(Me.dtpDate)
		Me.pnlContents.Controls.Add(Me.txtBigo)
		Me.pnlContents.Controls.Add(Me.txtCode)
		Me.pnlContents.Controls.Add(Me.Label12)
		Me.pnlContents.Controls.Add(Me.Label2)
		Me.pnlContents.Controls.Add(Me.Label1)
		Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlContents.Location = New System.Drawing.Point(0, 0)
		Me.pnlContents.Name = "pnlContents"
		Me.pnlContents.Size = New System.Drawing.Size(487, 276)
		Me.pnlContents.TabIndex = 0
		'
		'dtpDate
		'
		Me.dtpDate.CustomFormat = "yyyy-MM-dd"
		Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpDate.Location = New System.Drawing.Point(96, 48)
		Me.dtpDate.Name = "dtpDate"
		Me.dtpDate.Size = New System.Drawing.Size(100, 21)
		Me.dtpDate.TabIndex = 3
		Me.dtpDate.TabStop = False
		'
		'txtBigo
		'
		Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.Korean
		Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.txtBigo.Location = New System.Drawing.Point(96, 78)
		Me.txtBigo.MaxLength = 2000
		Me.txtBigo.Multiline = True
		Me.txtBigo.Name = "txtBigo"
		Me.txtBigo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtBigo.Size = New System.Drawing.Size(368, 177)
		Me.txtBigo.TabEnterKey = False
		Me.txtBigo.TabIndex = 24
		'
		'txtCode
		'
		Me.txtCode.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.Korean
		Me.txtCode.Location = New System.Drawing.Point(96, 21)
		Me.txtCode.Name = "txtCode"
		Me.txtCode.ReadOnly = True
		Me.txtCode.Size = New System.Drawing.Size(100, 21)
		Me.txtCode.TabIndex = 1
		Me.txtCode.TabStop = False
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.ForeColor = System.Drawing.Color.Red
		Me.Label12.Image = My.Resources.Resources.점_파랑
		Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label12.Location = New System.Drawing.Point(19, 78)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(73, 12)
		Me.Label12.TabIndex = 23
		Me.Label12.Text = "    메모내용:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Image = My.Resources.Resources.점_파랑
		Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label2.Location = New System.Drawing.Point(19, 51)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(73, 12)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "    작성일자:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Image = My.Resources.Resources.점_파랑
		Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label1.Location = New System.Drawing.Point(19, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(73, 12)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "    일련번호:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnClose
		'
		Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.btnClose.BackColor = System.Drawing.SystemColors.Control
		Me.btnClose.CausesValidation = False
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Image = My.Resources.Resources.닫기
		Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnClose.Location = New System.Drawing.Point(405, 3)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Padding = New System.Windows.Forms.Padding(2)
		Me.btnClose.Size = New System.Drawing.Size(77, 30)
		Me.btnClose.TabIndex = 10
		Me.btnClose.Text = "닫기(&C)"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'chkContinue
		'
		Me.chkContinue.AutoSize = True
		Me.chkContinue.BackColor = System.Drawing.Color.Transparent
		Me.chkContinue.ForeColor = System.Drawing.Color.White
		Me.chkContinue.Location = New System.Drawing.Point(9, 11)
		Me.chkContinue.Name = "chkContinue"
		Me.chkContinue.Size = New System.Drawing.Size(119, 16)
		Me.chkContinue.TabIndex = 11
		Me.chkContinue.TabStop = False
		Me.chkContinue.Text = "계속 등록하기(&N)"
		Me.chkContinue.UseVisualStyleBackColor = False
		Me.chkContinue.Visible = False
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel1.Controls.Add(Me.chkContinue)
		Me.Panel1.Controls.Add(Me.btnClose)
		Me.Panel1.Controls.Add(Me.btnSave)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 276)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(487, 38)
		Me.Panel1.TabIndex = 1
		'
		'btnSave
		'
		Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.btnSave.BackColor = System.Drawing.SystemColors.Control
		Me.btnSave.Image = My.Resources.Resources.저장
		Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSave.Location = New System.Drawing.Point(326, 3)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
		Me.btnSave.Size = New System.Drawing.Size(77, 30)
		Me.btnSave.TabIndex = 3
		Me.btnSave.Text = "저장(&S)"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'frmAssetMemoSave
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnClose
		Me.ClientSize = New System.Drawing.Size(487, 314)
		Me.Controls.Add(Me.pnlContents)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAssetMemoSave"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "메모"
		Me.pnlContents.ResumeLayout(False)
		Me.pnlContents.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkContinue As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCode As mjCtlTextBox.mjTextBox
    Friend WithEvents txtBigo As mjCtlTextBox.mjTextBox
	Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
End Class
