' Replacement for the maker's mjForms library. frmNewVerUpdate stands in for the vendor's updater: it checks the
' download address as frmPdaInstall does, downloads a newer setup into DBS\Download and starts it.
Imports System.IO
Imports System.Net

Namespace Global.mjForms

    Public Class clsForms
        ' A small notice that shows without taking focus and closes itself after two seconds.
        Public Shared Sub MyFloatMsg(ByVal msg As String)
            Dim frm As New FloatMsgForm()
            Dim lbl As New Label With {.Text = msg, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            frm.Controls.Add(lbl)
            Dim owner As Form = Form.ActiveForm
            Dim area As Rectangle = If(owner IsNot Nothing, owner.Bounds, Screen.PrimaryScreen.WorkingArea)
            frm.Location = New Point(area.Left + (area.Width - frm.Width) \ 2, area.Top + (area.Height - frm.Height) \ 2)
            Dim tmr As New Timer With {.Interval = 2000}
            AddHandler tmr.Tick, Sub()
                                     tmr.Dispose()
                                     frm.Close()
                                 End Sub
            frm.Show()
            tmr.Start()
        End Sub

        Private Class FloatMsgForm
            Inherits Form
            Public Sub New()
                FormBorderStyle = FormBorderStyle.FixedSingle
                ControlBox = False
                ShowInTaskbar = False
                TopMost = True
                StartPosition = FormStartPosition.Manual
                BackColor = Color.LightYellow
                Size = New Size(260, 70)
            End Sub
            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property
        End Class
    End Class

    ' Checks http://downloads.example/download/versions/<setup>.ver ("<version>;..."), and when it
    ' is newer than the program downloads <setup>.exe into <app>\DBS\Download\ and starts it.
    ' DialogResult: Yes = setup started (the program must exit), No = up to date, Cancel = failed.
    Public Class frmNewVerUpdate
        Inherits Form

        Private Const BASE_URL As String = "http://downloads.example/download/"
        Private ReadOnly m_sSetupName As String
        Private ReadOnly lblStatus As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly pbDown As New ProgressBar With {.Dock = DockStyle.Top, .Height = 20}
        Private m_sLocalFile As String

        Public Sub New(ByVal setupFileName As String)
            m_sSetupName = setupFileName
            Text = "최신버전 업데이트"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(360, 70)
            Padding = New Padding(8)
            Controls.Add(pbDown)
            Controls.Add(lblStatus)
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            lblStatus.Text = "최신버전 확인중..."
            Refresh()

            Dim sVersion As String = ""
            Try
                Using wc As New WebClient()
                    Dim page As String = wc.DownloadString(BASE_URL & "versions/" & m_sSetupName & ".ver")
                    Dim iIndex As Integer = page.IndexOf(";")
                    If iIndex > 0 Then sVersion = page.Substring(0, iIndex).Trim()
                End Using
            Catch ex As Exception
                Finish(DialogResult.Cancel, "업데이트 서버에 연결할 수 없습니다." & vbCrLf & ex.Message)
                Exit Sub
            End Try

            Dim vNew As Version = Nothing
            If Not Version.TryParse(sVersion, vNew) Then
                Finish(DialogResult.Cancel, "최신버전 정보를 확인할 수 없습니다.")
                Exit Sub
            End If
            Dim vThis As Version = New Version(mjLib.GetThisVersion())
            If Norm(vNew) <= Norm(vThis) Then
                Finish(DialogResult.No, "현재 최신버전(Ver " & mjLib.GetThisVersion() & ")을 사용중입니다.")
                Exit Sub
            End If

            Dim sDir As String = Application.StartupPath & "\DBS\Download\"
            Directory.CreateDirectory(sDir)
            m_sLocalFile = sDir & m_sSetupName & "_ver" & sVersion.Replace(".", "_") & ".exe"
            lblStatus.Text = "새 버전(Ver " & sVersion & ") 다운로드중..."
            Dim wcDown As New WebClient()
            AddHandler wcDown.DownloadProgressChanged, Sub(s, ev) pbDown.Value = ev.ProgressPercentage
            AddHandler wcDown.DownloadFileCompleted, AddressOf Completed
            wcDown.DownloadFileAsync(New Uri(BASE_URL & m_sSetupName & ".exe"), m_sLocalFile)
        End Sub

        Private Sub Completed(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
            DirectCast(sender, WebClient).Dispose()
            If e.Error IsNot Nothing Then
                Finish(DialogResult.Cancel, "다운로드에 실패하였습니다." & vbCrLf & e.Error.Message)
                Exit Sub
            End If
            pbDown.Value = 100
            Try
                Process.Start(m_sLocalFile, "")
            Catch ex As Exception
                Finish(DialogResult.Cancel, "설치파일을 실행할 수 없습니다." & vbCrLf & m_sLocalFile & vbCrLf & ex.Message)
                Exit Sub
            End Try
            DialogResult = DialogResult.Yes
        End Sub

        Private Shared Function Norm(ByVal v As Version) As Version
            Return New Version(v.Major, v.Minor, Math.Max(v.Build, 0), Math.Max(v.Revision, 0))
        End Function

        Private Sub Finish(ByVal result As DialogResult, ByVal msg As String)
            lblStatus.Text = ""
            mjLib.MyMsg(msg, Text)
            DialogResult = result
        End Sub
    End Class

End Namespace
