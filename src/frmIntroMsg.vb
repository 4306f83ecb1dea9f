Public Class frmIntroMsg
    Private Sub chkHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHide.CheckedChanged
        ' Saved on every toggle, so unchecking before closing clears the skip flag again.
        SetLocalSetting("Login_IntroMsgSkip", chkHide.Checked)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub frmIntroMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read through the file API, which also maps the backslash path under Mono.
        Me.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(".\image\SoftwareInfoMsg.jpg")))
    End Sub
End Class
