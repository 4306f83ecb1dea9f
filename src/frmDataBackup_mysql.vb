''' <summary>
''' Lets the user pick a backup folder, lists the .dat dump files in it and writes a new dump of the
''' MySQL database there. The folder choice is stored as the local setting "DataBackupPath" and
''' reread on each load, falling back to the DBS\DataBackup folder under the application path.
''' ShowFiles is called after loading, after a folder change and after a successful backup, so the
''' list always mirrors the folder's top-level .dat files. A backup queries the server version,
''' picks a matching mysqldump executable from the application folder and runs it through cmd.exe,
''' blocking the form until it ends.
''' </summary>
Public Class frmDataBackup_mysql

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub InitControls()
        Dim sLastBackupPath As String

        '마지막 저장된 백업경로를 구한다.
        sLastBackupPath = GetLocalSetting("DataBackupPath", "")
        If sLastBackupPath = "" Then
            sLastBackupPath = g_sAppPath & "\DBS\DataBackup"
        End If
        txtBackupPath.Text = sLastBackupPath

        '백업경로가 존재하지 않으면 생성.
        If System.IO.Directory.Exists(sLastBackupPath) = False Then
            ' The folder is created here so that the GetFiles call in ShowFiles does not throw on
            ' a missing directory.
            System.IO.Directory.CreateDirectory(sLastBackupPath)
        End If

        ' [폴더검색다이어로그]에 현재 백업경로 설정.
        FolderBrowserDialog1.SelectedPath = txtBackupPath.Text

        ShowFiles()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon

        InitControls()
    End Sub

    Private Sub btnFolderFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolderFind.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBackupPath.Text = FolderBrowserDialog1.SelectedPath
            ' Saving the choice at once makes the next load of this form start in the same folder.
            SetLocalSetting("DataBackupPath", txtBackupPath.Text)

            ShowFiles()
        End If
    End Sub

    Private Sub ShowFiles()
        Dim i As Integer

        With Me
            lstFiles.Items.Clear()

            Dim sPath As String = txtBackupPath.Text
            Dim sFName As String
            Dim aFiles() As String

            ' Only the top directory is searched, and only for *.dat files.
            aFiles = System.IO.Directory.GetFiles(sPath, "*.dat")
            For i = 0 To aFiles.Length - 1
                ' The full path is cut after its last backslash, so "C:\Bak\x.dat" shows as
                ' "x.dat".
                sFName = aFiles(i).Substring(aFiles(i).LastIndexOf("\") + 1)
                lstFiles.Items.Add(sFName)
            Next
        End With
    End Sub

    Private Sub btnBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Dim sSysBackupExe As String, sMySQLVer As String, sSQL As String, sMySqlDumpVer As String
        Dim sDestination As String, sFName As String = ""

        '데모사용자는 데이터백업 지원하지 않음.
        If g_bDemoUse = True Then
            modCommon.MyMsg("죄송합니다." & vbNewLine & vbNewLine & _
                    "데모사용자(시험판)는 데이터백업이 지원되지 않습니다." & vbNewLine & _
                    "구매후 정상적으로 사용가능합니다.", "")
            Exit Sub
        End If

        ' The backup goes ahead on any answer other than No.
        If modCommon.MyYesNo("[데이터 백업]" & vbNewLine & vbNewLine & vbNewLine & _
                "데이터의 양과 서버의 상태에 따라 수분에서 수십분정도 소요됩니다." & vbNewLine & vbNewLine & _
                "백업하는 동안에는 아무 작업도 할 수 없으며, 다른 사용자도 프로그램이 멈출수가 있기 때문에" & vbNewLine & vbNewLine & _
                "한가한 시간(출근전 혹은 퇴근후)에 하길 권장합니다." & vbNewLine & vbNewLine & _
                "지금 데이터를 백업하시겠습니까?", "", False) <> Windows.Forms.DialogResult.No Then

            sSQL = "SHOW VARIABLES LIKE 'version'"
            Dim recResult As System.Data.Common.DbDataReader = Nothing
            If modMain_define.gDB.ExecuteReader(sSQL, recResult) = False Then Exit Sub
            If recResult.Read = False Then
                recResult.Close()
                modCommon.MyMsg("서버의 DB 버전을 알수 없습니다.", "")
                Exit Sub
            End If
            ' Column 1 is the Value column of the single row that SHOW VARIABLES returns.
            sMySQLVer = recResult.Item(1).ToString
            recResult.Close()
            ' The version needs at least four characters: "5.7.33" gives "5.7." and then "57", so
            ' the tool is mysqldump_57.exe, while "10.4.12" gives "104".
            sMySqlDumpVer = "mysqldump_" & sMySQLVer.Substring(0, 4).Replace(".", "") & ".exe"

            ' MySql에서 제공하는 MySqlDump 32bit, 64bit 위치
            sSysBackupExe = g_sAppPath & "\" & sMySqlDumpVer
            If System.IO.File.Exists(sSysBackupExe) = False Then
                modCommon.MyMsg(sSysBackupExe & " 파일을 찾을 수 없습니다.", "")
                Exit Sub
            End If

            '파일이름 구성
            sFName = "AMS_CS" & "-" & Now.ToString("yyyy-MM-dd_HHmm") & ".dat"

            'MySqlDump 실행명령문 완성
            sDestination = txtBackupPath.Text & "\" & sFName

            ' The command runs through cmd /c because the > redirect into the dump file is a shell
            ' feature; the bare executable name is resolved against the working directory, which
            ' is the application path.
            Dim sComd As String = "/c " & sMySqlDumpVer & " " & Chr(34) & modMain_define.g_sDBName & Chr(34) & _
                " -h" & Chr(34) & modMain_define.g_sDBIP & Chr(34) & _
                " -u" & Chr(34) & modMain_define.g_sDBID & Chr(34) & _
                " > " & Chr(34) & sDestination & Chr(34)

            Dim SI As New System.Diagnostics.ProcessStartInfo
            Dim Proc As New System.Diagnostics.Process

            SI.FileName = "cmd.exe"
            SI.Arguments = sComd
            SI.WindowStyle = ProcessWindowStyle.Hidden
            SI.CreateNoWindow = True
            SI.UseShellExecute = False
            SI.WorkingDirectory = g_sAppPath
            ' The password goes in the MYSQL_PWD environment variable rather than on the command
            ' line; setting EnvironmentVariables requires UseShellExecute to be False.
            SI.EnvironmentVariables("MYSQL_PWD") = modMain_define.g_sDBPwd
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            pnlStatus.Visible = True
            ' The label is repainted now because WaitForExit blocks the UI thread until the dump
            ' ends.
            lblWaitMsg.Refresh()
            Proc.EnableRaisingEvents = False
            Proc.StartInfo = SI
            Proc.Start()
            Proc.WaitForExit()
            ' The exit code is read before Close, which frees the process's resources.
            Dim nExitCode As Integer = Proc.ExitCode
            Proc.Close()
            pnlStatus.Visible = False
            System.Windows.Forms.Cursor.Current = Cursors.Default

            If nExitCode <> 0 Then
                ' On a nonzero exit code from cmd.exe, the partly written dump file is deleted so
                ' that it does not show up in the list.
                If System.IO.File.Exists(sDestination) Then System.IO.File.Delete(sDestination)
                modCommon.MyMsg("백업에 실패했습니다.", "")
                Exit Sub
            End If

            modCommon.MyMsg("백업이 완료되었습니다." & vbNewLine & vbNewLine & sFName, "")
            ShowFiles()
        End If
    End Sub

End Class
