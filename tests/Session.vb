' Logs in once through FrmLogin, as a user would once the licence web check has let the login
' panel show, and keeps the program's main window for the tests.
Public Module Session
    Public ReadOnly TestDb As String = If(Environment.GetEnvironmentVariable("AMS_TEST_DB"), "amstest")

    Public ReadOnly Property Main As frmMain
        Get
            ' My.Forms keeps one default instance per thread: take the UI thread's.
            Return Run(Function() AMS.My.MyProject.Forms.frmMain)
        End Get
    End Property

    ''' <summary>Shows FrmLogin and leaves it as the licence check's success does (demo answer by default).</summary>
    Public Function OpenLogin(Optional demo As Boolean = True) As FrmLogin
        ' A second login in one process would meet the program's own single-instance mutex.
        Dim mtx = CType(GetType(FrmLogin).Assembly.GetType("AMS.modMain").GetField("mtx", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Threading.Mutex)
        If mtx IsNot Nothing Then mtx.ReleaseMutex() : mtx.Dispose()
        Dim f As New FrmLogin
        f.Show()
        g_bDemoUse = demo
        f.lblWait.Visible = False
        f.btnServerSetup.Visible = True
        f.pnlInput.Visible = True
        Return f
    End Function

    ''' <summary>Fills the own-server tab and presses OK.</summary>
    Public Sub LoginOwnDb(f As FrmLogin, Optional user As String = "ADMIN", Optional pwd As String = "")
        f.btnServerSetup.PerformClick()
        f.TabControl1.SelectedIndex = 1
        Type(f.txtDBIP, "127.0.0.1") : Type(f.txtDBName, TestDb) : Type(f.txtDBID, TestDb) : Type(f.txtDBPwd, "")
        Type(f.txtUserID, user) : Type(f.txtPassword, pwd)
        f.btnOK.PerformClick()
    End Sub

    Public Sub Type(t As TextBox, s As String)
        t.Text = s
        t.Modified = True
    End Sub

    ''' <summary>Makes sure the program is logged in to the test database with its main window shown.</summary>
    Public Sub EnsureLogin(Optional demo As Boolean = True)
        Run(Sub()
                If gDB Is Nothing OrElse Not gDB.IsDBOpened OrElse g_sDBName <> TestDb Then
                    If gDB IsNot Nothing Then gDB.DBClose(True)
                    LoginOwnDb(OpenLogin())
                End If
                g_bDemoUse = demo
            End Sub)
        Reset()
    End Sub

    ''' <summary>Opens an MDI screen the way frmMain's menus do, by clicking the menu item.</summary>
    Public Function OpenScreen(Of T As Form)(item As ToolStripMenuItem) As T
        Return Run(Function()
                       item.PerformClick()
                       Pump()
                       Return Main.MdiChildren.OfType(Of T).Last()
                   End Function)
    End Function

    Public Function Scalar(sql As String) As String
        Return Run(Function() Convert.ToString(gDB.ExecuteScalar(sql)))
    End Function

    Public Sub Exec(sql As String)
        Run(Sub() gDB.ExecuteNonQuery(sql))
    End Sub
End Module
