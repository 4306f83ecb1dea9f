' Shows a registration page in an embedded browser by posting details of this machine to a
' registration server once the form is shown. WebNavigate gathers the network and drive
' identifiers, computer name, OS type code and primary screen size, encodes them as form data and
' navigates the browser with a POST. A hidden offline button is shown or hidden again by right
' double-clicking the panel.
Imports mjLib

Public Class frmRegistration

    Private Sub InitControls()


    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControls()
        btnOffLinePer.Visible = False
        ' Load hides the offline button and fixes the form height before the form first appears.
        Me.Height = 354
    End Sub

    Private Sub frmRegistration_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Navigating on Shown rather than Load starts the page request only after the form is
        ' visible.
        WebNavigate()
    End Sub
    Private Function GetMyComputerName() As String
        GetMyComputerName = ""
        Try
            GetMyComputerName = Environment.MachineName
        Catch ex As Exception
            ' A failure reading the machine name yields "(UnKnown)" instead of an exception, so
            ' the post data is still built.
            GetMyComputerName = "(UnKnown)"
        End Try
    End Function

    Private Sub WebNavigate()
        Dim sPostdata As String
        Dim sAdditionalHeaders As String
        Dim bPostData() As Byte
        Dim MyPC As New MyPC
        Dim sMac As String
        ' The machine identifier is the MAC address text followed directly by the drive serial,
        ' with no separator.
        sMac = MyPC.GetMacAddress() & MyPC.GetDriveSerialNumber("")

        sPostdata = ""
        sPostdata &= "&parm_user_mac=" & sMac
        ' Format pads the application code to three digits, giving 051.
        sPostdata &= "&parm_app_code=" & Format(51, "000")
        sPostdata &= "&parm_pc_name=" & GetMyComputerName()
        sPostdata &= "&parm_os_type=" & MyPC.GetOSTypeCode()
        sPostdata &= "&parm_screen_w=" & Screen.PrimaryScreen.Bounds.Width
        sPostdata &= "&parm_screen_h=" & Screen.PrimaryScreen.Bounds.Height

        ' 온라인
        sAdditionalHeaders = "Content-Type: application/x-www-form-urlencoded" & vbLf & vbCr
        ' Encoding.Default turns the string into bytes in the system's default code page before it
        ' becomes the request body.
        bPostData = System.Text.Encoding.Default.GetBytes(sPostdata)
        Web1.Navigate("http://registration.example/html/ProgramRegist/jasan_rgst.php", Nothing, bPostData, sAdditionalHeaders)

    End Sub

    Private Sub btnOffLinePer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffLinePer.Click

    End Sub


    Private Sub Panel1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDoubleClick
        ' Only a right-button double-click toggles the button; other buttons leave it unchanged.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If btnOffLinePer.Visible = False Then
                btnOffLinePer.Visible = True
            Else
                btnOffLinePer.Visible = False
            End If
        End If
    End Sub

    Private Sub frmRegistration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub
End Class
