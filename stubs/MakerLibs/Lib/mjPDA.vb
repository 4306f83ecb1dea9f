' Stand-in for the PDA (Windows CE device reached over ActiveSync RAPI): the device is a folder here.
' Layout of the device folder (key PDA_DevicePath in <app>\DBS\AppConfig.xml, default <app>\PDA_DEVICE):
'   <device>\DeviceID.txt                 the device's unique id (first line); none means unknown
'   <device>\Program Files\AMS\           the PDA program's folder (DevicePath "\Program Files\AMS")
'   <device>\Program Files\AMS\dbMain.db  the PDA database the program sends and takes back
' A device path such as "\Program Files\AMS\dbMain.db" maps to <device>\Program Files\AMS\dbMain.db.
Imports System.IO

Namespace Global.mjPDA

    Public Class mjRAPI
        Private m_sRoot As String
        Private ReadOnly m_Device As New RAPI(Me)

        Public Function Init() As Boolean
            Dim cfg As New mjXmlConfig.XmlConfig(Application.StartupPath & "\DBS\AppConfig.xml")
            m_sRoot = cfg.GetData("PDA_DevicePath", Application.StartupPath & "\PDA_DEVICE")
            If Path.DirectorySeparatorChar = "/"c Then m_sRoot = m_sRoot.Replace("\"c, "/"c)
            Return True
        End Function

        Public Function DeviceConnect() As Boolean
            m_Device.Connected = m_sRoot <> "" AndAlso Directory.Exists(m_sRoot)
            Return m_Device.Connected
        End Function

        Public ReadOnly Property DevicePath As String
            Get
                Return "\Program Files\AMS"
            End Get
        End Property

        ' The device's id, "" when it has none or the device is not there.
        Public Function GetDeviceID(ByVal appPath As String) As String
            Try
                Dim sFile As String = LocalPath("\DeviceID.txt")
                If Not File.Exists(sFile) Then Return ""
                Return File.ReadLines(sFile).DefaultIfEmpty("").First().Trim()
            Catch
                Return ""
            End Try
        End Function

        Public ReadOnly Property xRAPI As RAPI
            Get
                Return m_Device
            End Get
        End Property

        Friend Function LocalPath(ByVal deviceFile As String) As String
            If m_sRoot = "" Then Throw New InvalidOperationException("PDA not initialised")
            Dim parts As String() = deviceFile.Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
            Return Path.Combine({m_sRoot}.Concat(parts).ToArray())
        End Function

        ' The device object: file operations on device paths while connected.
        Public Class RAPI
            Private ReadOnly m_Owner As mjRAPI
            Friend Sub New(ByVal owner As mjRAPI)
                m_Owner = owner
            End Sub

            Public Property Connected As Boolean

            Public Sub Disconnect()
                Connected = False
            End Sub

            Private Function MapPath(ByVal deviceFile As String) As String
                If Not Connected Then Throw New InvalidOperationException("PDA not connected")
                Return m_Owner.LocalPath(deviceFile)
            End Function

            Public Function DeviceFileExists(ByVal deviceFile As String) As Boolean
                Return File.Exists(MapPath(deviceFile))
            End Function

            Public Sub CopyFileFromDevice(ByVal localFile As String, ByVal deviceFile As String, ByVal overwrite As Boolean)
                File.Copy(MapPath(deviceFile), localFile, overwrite)
            End Sub

            Public Sub CopyFileToDevice(ByVal localFile As String, ByVal deviceFile As String, ByVal overwrite As Boolean)
                File.Copy(localFile, MapPath(deviceFile), overwrite)
            End Sub
        End Class
    End Class

End Namespace
