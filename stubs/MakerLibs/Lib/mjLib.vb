' Replacement for the maker's mjLib library, written from the program's callers.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.mjLib

    ' A value/description pair used as a combo item (ValueMember "Value", DisplayMember "Description").
    Public Class ValueDesc
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class Crypto
        ' DES (CBC, key as IV) over UTF-8 text, giving Base64.
        Public Shared Function EncryptDES(ByVal plain As String, ByVal key As Byte()) As String
            Using des As New DESCryptoServiceProvider(), enc As ICryptoTransform = des.CreateEncryptor(key, key)
                Dim data As Byte() = Encoding.UTF8.GetBytes(If(plain, ""))
                Return Convert.ToBase64String(enc.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        ' "" for anything that is not EncryptDES output under this key; never throws.
        Public Shared Function DecryptDES(ByVal cipher As String, ByVal key As Byte()) As String
            Try
                Using des As New DESCryptoServiceProvider(), dec As ICryptoTransform = des.CreateDecryptor(key, key)
                    Dim data As Byte() = Convert.FromBase64String(cipher)
                    Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
                End Using
            Catch
                Return ""
            End Try
        End Function
    End Class

    Public Class FileDir
        Public Shared Function GetFileSize(ByVal path As String) As Long
            Try
                Return New FileInfo(path).Length
            Catch
                Return -1
            End Try
        End Function

        ' 1048576 gives "1 MB", 1536 gives "1.5 KB".
        Public Shared Function GetFileSizeHuman(ByVal bytes As Long) As String
            Dim units As String() = {"B", "KB", "MB", "GB", "TB"}
            Dim size As Double = bytes
            Dim i As Integer = 0
            Do While Math.Abs(size) >= 1024 AndAlso i < units.Length - 1
                size /= 1024 : i += 1
            Loop
            Return size.ToString("0.##") & " " & units(i)
        End Function
    End Class

    ' This machine's identity: network adapters' MAC addresses, a drive serial and the OS type.
    Public Class MyPC
        ' MACs (12 hex digits) of the non-loopback adapters, adapters that are up first.
        Private Function Macs() As List(Of String)
            Return NetworkInterface.GetAllNetworkInterfaces().
                Where(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.GetPhysicalAddress().GetAddressBytes().Length = 6).
                OrderBy(Function(n) If(n.OperationalStatus = OperationalStatus.Up, 0, 1)).
                Select(Function(n) n.GetPhysicalAddress().ToString()).
                Where(Function(m) m <> "000000000000").Distinct().ToList()
        End Function

        Public Function GetMacAddress() As String
            Return Macs().DefaultIfEmpty("").First()
        End Function

        Public Function GetMacAddressList() As String
            Return String.Join(",", Macs())
        End Function

        Public Function IsExistMacAddress(ByVal mac As String) As Boolean
            Dim m As String = (If(mac, "")).Replace("-", "").Replace(":", "").ToUpperInvariant()
            Return m <> "" AndAlso Macs().Contains(m)
        End Function

        ' Volume serial (8 hex digits) of the drive, "" meaning the program's drive. Off Windows the
        ' system disk's machine id stands in for it.
        Public Function GetDriveSerialNumber(ByVal drive As String) As String
            Try
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    If drive = "" Then drive = AppDomain.CurrentDomain.BaseDirectory.Substring(0, 2)
                    Using disk As New System.Management.ManagementObject("win32_logicaldisk.deviceid=""" & drive.TrimEnd("\"c) & """")
                        disk.Get()
                        Return disk.GetPropertyValue("VolumeSerialNumber").ToString()
                    End Using
                End If
                Return File.ReadAllText("/etc/machine-id").Trim().Substring(0, 8).ToUpperInvariant()
            Catch
                Return ""
            End Try
        End Function

        ' Platform and version, e.g. "Win32NT10.0" or "Unix6.1".
        Public Function GetOSTypeCode() As String
            Return Environment.OSVersion.Platform.ToString() & Environment.OSVersion.Version.ToString(2)
        End Function
    End Class

End Namespace
