''' <summary>
''' A form for downloading the PDA installer. On Shown, the latest version text is read from the
''' server into lblLastVer. The download button builds a file name from that version, picks the exe
''' or CAB file by opt1, and downloads it asynchronously into DBS\Download under the application
''' path. Completed reports any error or offers the next step. m_sDownPath is set on Load, and
''' m_sDownFileName is set before each download and read again in Completed, so Load must run before
''' a download starts.
''' </summary>
Public Class frmPdaInstall
    Dim m_sDownPath As String
    Dim m_sDownFileName As String = ""
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub InitControls()
        ' The folder is created if it is missing, so DownloadFileAsync has an existing directory
        ' to write into.
        m_sDownPath = g_sAppPath & "\DBS\Download\"
        txtDownPath.Text = m_sDownPath
        If System.IO.Directory.Exists(m_sDownPath) = False Then
            System.IO.Directory.CreateDirectory(m_sDownPath)
        End If
    End Sub
    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon

        InitControls()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        If MyYesNo("정말 다운로드 하시겠습니까?", "PDA설치", True) = Windows.Forms.DialogResult.No Then Exit Sub
        lblStatus.Visible = True : lblStatus.Refresh()
        ' Dots in the version become underscores, so "1.2.3" gives "pda_setup_ver1_2_3"; if no
        ' version was read, the name is just "pda_setup_ver".
        Dim sFileURL = "http://downloads.example/download/" : Dim sFileName = "pda_setup_ver" & lblLastVer.Text.Replace(".", "_")
        If opt1.Checked = True Then
            sFileURL &= "ams_pdaL_setup.exe" : m_sDownFileName = sFileName & ".exe"
        Else
            sFileURL &= "ams_pdaL_setup.CAB" : m_sDownFileName = sFileName & ".CAB"
        End If
        txtDownPath.Text = m_sDownPath & m_sDownFileName
        ProgressBar1.Value = 0
        Dim objWebClient As New System.Net.WebClient
        ' WebClient raises these events on the UI thread when the download starts from it, so the
        ' handlers can touch controls directly.
        AddHandler objWebClient.DownloadFileCompleted, AddressOf Completed
        AddHandler objWebClient.DownloadProgressChanged, AddressOf ProgressChanged
        objWebClient.DownloadFileAsync(New Uri(sFileURL), m_sDownPath & m_sDownFileName)
    End Sub

    Private Sub Completed(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' The client is disposed here because the click handler keeps no reference to it.
        DirectCast(sender, System.Net.WebClient).Dispose()
        ' The bar is set to 100 first, so any progress event that arrives later cannot lower it
        ' (see ProgressChanged).
        ProgressBar1.Value = 100
        lblStatus.Visible = False
        If e.Error IsNot Nothing Then
            MyMsg(e.Error.Message, "")
            Exit Sub
        End If
        btnOpenFolder.Visible = True
        ' The saved file name's extension decides whether to offer installation on this PC or only
        ' a copy-to-PDA notice.
        If m_sDownFileName.EndsWith(".exe") = True Then
            If MyYesNo("다운로드가 완료되었습니다. 지금 설치하시겠습니까?", "PDA설치", True) = Windows.Forms.DialogResult.No Then Exit Sub
            If System.IO.File.Exists(txtDownPath.Text) Then
                Process.Start(txtDownPath.Text, "")
            End If
        Else
            MyMsg("다운로드가 완료되었습니다. CAB파일을 PDA에 복사후 설치하셔야 합니다.", "")
        End If
    End Sub

    Private Sub ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        If ProgressBar1.Value <> 100 Then
            ProgressBar1.Value = e.ProgressPercentage
        End If
    End Sub

#Region " Download "
    Private Sub btnOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click
        ' Quoted, without the closing backslash that would escape the quote (Mono parses the arguments as a shell does).
        Process.Start("explorer.exe", Chr(34) & m_sDownPath.TrimEnd("\"c) & Chr(34))
    End Sub


#End Region
    Private Sub frmPdaInstall_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Refresh()

        ' This runs after Refresh, so the form is painted before the blocking version request.
        lblLastVer.Text = GetNewVersion()

    End Sub

    Private Function GetNewVersion() As String
        Dim pageHTML As String = ""
        Cursor.Current = Cursors.WaitCursor
        Dim MyWebClient As New System.Net.WebClient()

        Try
            pageHTML = MyWebClient.DownloadString("http://downloads.example/download/versions/ams_pdaL_setup.ver")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetNewVersion")
            Return ""
        Finally
            MyWebClient.Dispose()
        End Try
        Cursor.Current = Cursors.Default

        ' The version is the text before the first semicolon; "2.1.0;x" gives "2.1.0", and no
        ' semicolon or a leading one gives "".
        Dim iIndex As Integer = pageHTML.IndexOf(";")
        Dim sVersion As String = ""
        If iIndex > 0 Then
            sVersion = pageHTML.Substring(0, iIndex)
        End If

        Return sVersion
    End Function

End Class
