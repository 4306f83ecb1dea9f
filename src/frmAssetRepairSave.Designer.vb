<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetRepairSave
    Inherits frmAssetStateSave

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
		Me.txtEndBigo = New mjCtlTextBox.mjTextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.txtAmount = New mjCtlNumericBox.mjNumericBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.fbCust = New ucFindBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.dtpDate = New System.Windows.Forms.DateTimePicker()
		Me.txtBigo = New mjCtlTextBox.mjTextBox()
		Me.txtCode = New mjCtlTextBox.mjTextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.btnClose = New System.Windows.Forms.Button()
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
		Me.pnlContents.Controls.Add(Me.txtEndBigo)
		Me.pnlContents.Controls.Add(Me.Label7)
		Me.pnlContents.Controls.Add(Me.txtAmount)
		Me.pnlContents.Controls.Add(Me.Label6)
		Me.pnlContents.Controls.Add(Me.dtpEndDate)
		Me.pnlContents.Controls.Add(Me.Label5)
		Me.pnlContents.Controls.Add(Me.fbCust)
		Me.pnlContents.Controls.Add(Me.Label3)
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
		'txtEndBigo
		'
		Me.txtEndBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.Korean
		Me.txtEndBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.txtEndBigo.Location = New System.Drawing.Point(96, 198)
		Me.txtEndBigo.MaxLength = 200
		Me.txtEndBigo.Multiline = True
		Me.txtEndBigo.Name = "txtEndBigo"
		Me.txtEndBigo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtEndBigo.Size = New System.Drawing.Size(368, 60)
		Me.txtEndBigo.TabEnterKey = False
		Me.txtEndBigo.TabIndex = 13
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Image = My.Resources.Resources.점_파랑
		Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label7.Location = New System.Drawing.Point(19, 198)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(73, 12)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "    수리내용:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtAmount
		'
		Me.txtAmount.Location = New System.Drawing.Point(327, 171)
		Me.txtAmount.Name = "txtAmount"
		Me.txtAmount.Size = New System.Drawing.Size(137, 21)
		Me.txtAmount.TabIndex = 11
		Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Image = My.Resources.Resources.점_파랑
		Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label6.Location = New System.Drawing.Point(250, 174)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(73, 12)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "    수리금액:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'dtpEndDate
		'
		Me.dtpEndDate.CustomFormat = "yyyy-MM-dd"
		Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpEndDate.Location = New System.Drawing.Point(96, 171)
		Me.dtpEndDate.Name = "dtpEndDate"
		Me.dtpEndDate.Size = New System.Drawing.Size(100, 21)
		Me.dtpEndDate.TabIndex = 9
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Image = My.Resources.Resources.점_파랑
		Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label5.Location = New System.Drawing.Point(19, 174)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(73, 12)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "    수리일자:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'fbCust
		'
		Me.fbCust.AcceptType = ucFindBox.enFindBoxType.EFB_CUST
		Me.fbCust.AddNew = True
		Me.fbCust.Location = New System.Drawing.Point(96, 75)
		Me.fbCust.Name = "fbCust"
		Me.fbCust.Size = New System.Drawing.Size(161, 22)
		Me.fbCust.TabIndex = 5
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Image = My.Resources.Resources.점_파랑
		Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label3.Location = New System.Drawing.Point(19, 78)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(73, 12)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "    수리업체:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'dtpDate
		'
		Me.dtpDate.CustomFormat = "yyyy-MM-dd"
		Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpDate.Location = New System.Drawing.Point(96, 48)
		Me.dtpDate.Name = "dtpDate"
		Me.dtpDate.Size = New System.Drawing.Size(100, 21)
		Me.dtpDate.TabIndex = 3
		'
		'txtBigo
		'
		Me.txtBigo.AcceptType = mjCtlTextBox.mjTextBox.enAcceptType.Korean
		Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.txtBigo.Location = New System.Drawing.Point(96, 102)
		Me.txtBigo.MaxLength = 200
		Me.txtBigo.Multiline = True
		Me.txtBigo.Name = "txtBigo"
		Me.txtBigo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtBigo.Size = New System.Drawing.Size(368, 60)
		Me.txtBigo.TabEnterKey = False
		Me.txtBigo.TabIndex = 7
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
		Me.Label12.Location = New System.Drawing.Point(19, 102)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(73, 12)
		Me.Label12.TabIndex = 6
		Me.Label12.Text = "    요청내용:"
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
		Me.Label2.Text = "    요청일자:"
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
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Panel1.BackgroundImage = My.Resources.Resources.탭배경
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
		'frmAssetRepairSave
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
		Me.Name = "frmAssetRepairSave"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "수리"
		Me.pnlContents.ResumeLayout(False)
		Me.pnlContents.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As mjCtlNumericBox.mjNumericBox
End Class
