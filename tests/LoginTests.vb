''' <summary>
''' Checks that the admin login every test starts from reaches a visible Main with dbversion 6 for
''' main. It also checks that a wrong password and a blank ID each leave the login form open and
''' show one message box, compared by its first line.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub LogsInToOwnDatabaseAndPatchesIt()
        EnsureLogin()
        Assert.Equal("ADMIN", g_LoginUser.UserID)
        Assert.Equal("6", Scalar("SELECT MAX(ver) FROM dbversion WHERE dbid='main'"))
        Assert.True(Run(Function() Main.Visible))
    End Sub

    <Fact>
    Public Sub RefusesWrongPasswordAndEmptyId()
        EnsureLogin()
        Run(Sub()
                Dim f = OpenLogin()
                Type(f.txtUserID, "ADMIN") : Type(f.txtPassword, "wrong")
                f.btnOK.PerformClick()
                Type(f.txtUserID, " ")
                f.btnOK.PerformClick()
                Assert.True(f.Visible)
                f.Dispose()
            End Sub)
        Assert.Equal({"아이디와 암호가 일치하지 않습니다.", "아이디를 입력해 주십시요."}, Messages.Select(Function(m) m.Split(ChrW(13), ChrW(10))(0)).ToArray())
    End Sub
End Class
