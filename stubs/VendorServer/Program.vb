' Stand-in for the vendor's web services: sign-in (cs_login.php), registration (always refused), downloads.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Main listens on the loopback address at the port given as the first argument and hands each
''' accepted connection to a thread-pool worker. Serve reads one request's headers byte by byte,
''' then exactly Content-Length body bytes, passes the path and body to Answer, writes a single
''' response and closes the connection. m_sDataPath is set once before the accept loop and is then
''' only read, by Answer and SignIn on every worker.
''' </summary>
Module Program
    Dim m_sDataPath As String

    ' Args: port [data folder, default stubs/vendor]. Takes proxy-form requests (absolute URIs) as sent through http_proxy.
    Sub Main(ByVal args() As String)
        m_sDataPath = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../vendor"))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("VendorServer on 127.0.0.1:" & args(0) & ", data " & Path.GetFullPath(m_sDataPath))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Serve, client)
        Loop
    End Sub

    Private Sub Serve(ByVal state As Object)
        Dim client As TcpClient = state
        Try
            Using stream As NetworkStream = client.GetStream()
                ' Request line and headers, up to the blank line
                Dim head As New StringBuilder
                Do Until head.ToString.EndsWith(vbCrLf & vbCrLf)
                    Dim b As Integer = stream.ReadByte()
                    If b < 0 Then Exit Sub
                    head.Append(ChrW(b))
                Loop
                Dim lines() As String = head.ToString.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim parts() As String = lines(0).Split(" "c)
                Dim nLen As Integer = 0
                For Each sLine As String In lines
                    If sLine.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then nLen = CInt(sLine.Substring(15).Trim)
                Next
                Dim body(nLen - 1) As Byte
                Dim nRead As Integer = 0
                Do While nRead < nLen
                    Dim n As Integer = stream.Read(body, nRead, nLen - nRead)
                    If n <= 0 Then Exit Do
                    nRead += n
                Loop
                Console.WriteLine(parts(0) & " " & parts(1))

                Dim nStatus As Integer = 200
                Dim sPath As String = New Uri(New Uri("http://localhost/"), parts(1)).AbsolutePath
                Dim data() As Byte = Answer(sPath, Encoding.UTF8.GetString(body), nStatus)
                Dim sHead As String = "HTTP/1.1 " & nStatus & If(nStatus = 200, " OK", " Not Found") & vbCrLf & _
                    "Content-Type: " & If(sPath.StartsWith("/download/"), "application/octet-stream", "text/html; charset=utf-8") & vbCrLf & _
                    "Content-Length: " & data.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                stream.Write(Encoding.ASCII.GetBytes(sHead), 0, sHead.Length)
                If parts(0) <> "HEAD" Then stream.Write(data, 0, data.Length)
            End Using
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            client.Close()
        End Try
    End Sub

    Private Function Answer(ByVal sPath As String, ByVal sBody As String, ByRef nStatus As Integer) As Byte()
        If sPath.EndsWith("/ProgramFunc/cs_login.php") Then
            Return Encoding.UTF8.GetBytes(SignIn(sBody))
        ElseIf sPath.IndexOf("/ProgramRegist/", StringComparison.OrdinalIgnoreCase) >= 0 OrElse sPath.IndexOf("rgst", StringComparison.OrdinalIgnoreCase) >= 0 Then
            ' Licence / registration / unregistration: always refused (never ret=2).
            Return Encoding.UTF8.GetBytes("ret=-1;msg=등록된 정보가 없습니다. 인증을 거부합니다.;")
        End If
        Dim sFile As String = Path.Combine(m_sDataPath, sPath.TrimStart("/"c))
        If sPath.StartsWith("/download/") AndAlso sPath.Contains("..") = False AndAlso File.Exists(sFile) Then
            Return File.ReadAllBytes(sFile)
        End If
        nStatus = 404
        Return Encoding.UTF8.GetBytes("Not Found")
    End Function

    ' Members file lines: id|password|dbname|dbip|edate (yyyy-MM-dd); # starts a comment.
    Private Function SignIn(ByVal sBody As String) As String
        Dim sUid As String = FormValue(sBody, "uid")
        Dim sPwd As String = FormValue(sBody, "passwd")

        For Each sLine As String In File.ReadAllLines(Path.Combine(m_sDataPath, "members.txt"))
            Dim a() As String = sLine.Split("|"c)
            If sLine.StartsWith("#") OrElse a.Length < 5 OrElse a(0) <> sUid Then Continue For
            If a(1) <> sPwd Then Exit For
            If DateTime.Parse(a(4)) < DateTime.Today Then Return "[error] 사용기한이 만료되었습니다. (" & a(4) & ")"
            Return "[ok]dbname=" & a(2) & ";dbip=" & a(3) & ";edate=" & a(4) & ";"
        Next
        Return "[error] 회원ID 또는 암호가 일치하지 않습니다."
    End Function

    Private Function FormValue(ByVal sBody As String, ByVal sKey As String) As String
        For Each sPair As String In sBody.Split("&"c)
            Dim ix As Integer = sPair.IndexOf("=")
            If ix > 0 AndAlso sPair.Substring(0, ix) = sKey Then Return Uri.UnescapeDataString(sPair.Substring(ix + 1).Replace("+", " "))
        Next
        Return ""
    End Function
End Module
