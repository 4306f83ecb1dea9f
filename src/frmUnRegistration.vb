Imports mjLib

Public Class frmUnRegistration

    Private Sub frmUnRegistration_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Refresh()
        ' The same PC id as the registration (MAC followed by the drive serial) is sent; only a reply
        ' of "ret=1;" confirms that the registration was cancelled.
        Dim MyPC As New MyPC
        Dim sPostdata As String = ""
        sPostdata &= "&parm_user_mac=" & MyPC.GetMacAddress() & MyPC.GetDriveSerialNumber("")
        sPostdata &= "&parm_app_code=" & Format(51, "000")

        Dim sRet As String = ""
        Try
            Using wc As New Net.WebClient
                wc.Headers(Net.HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                sRet = wc.UploadString("http://registration.example/html/ProgramRegist/jasan_unrgst.php", sPostdata)
            End Using
        Catch ex As Exception
            sRet = ex.Message
        End Try

        If sRet.Contains("ret=1;") Then
            SetLocalSetting("LastSuccMac", "")
            MyMsg("정품등록이 취소되었습니다. 프로그램을 종료합니다.", "")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            lblMsg.Text = "정품등록 취소를 확인받지 못했습니다." & vbCrLf & sRet
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
